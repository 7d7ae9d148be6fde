/*
 * Exposes localized user-interface text as static read-only string properties, each of which asks
 * one shared ResourceManager for the entry whose key is spelled exactly like the property and
 * returns the result. The manager and the optional culture override are the only state; both are
 * static, so every caller in the process shares them. No call order is required: the first read of
 * any property builds the manager, and Culture can be set at any time to redirect all later
 * lookups. While Culture is left null, each lookup follows the CurrentUICulture of the thread that
 * makes it. Nothing here caches the strings themselves, so each property read is a fresh lookup.
 */
namespace Resources.Master.Resources {
    /// <summary>
    ///   Classe di risorse tipizzata per la ricerca di stringhe localizzate e così via.
    /// </summary>
    // Questa classe è stata generata automaticamente dalla classe StronglyTypedResourceBuilder.
    // tramite uno strumento quale ResGen o Visual Studio.
    // Per aggiungere o rimuovere un membro, modificare il file con estensione ResX ed eseguire nuovamente ResGen
    // con l'opzione /str oppure ricompilare il progetto VS.
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    public class stringhe {
        
        /// <summary>
        /// Starts as null and is filled on the first read of ResourceManager, then reused by every
        /// property. ResourceManager keeps its own cache of loaded resource sets per culture, so
        /// sharing this one instance means each culture's resources are loaded once rather than on
        /// every read.
        /// </summary>
        private static global::System.Resources.ResourceManager resourceMan;
        
        /// <summary>
        /// Null unless Culture is set, and passed unchanged to every GetString call below, where
        /// null means the calling thread's CurrentUICulture is used. Because the field is static, a
        /// value stored here applies to every thread at once, not only to the thread that stored
        /// it.
        /// </summary>
        private static global::System.Globalization.CultureInfo resourceCulture;
        
        /// <summary>
        /// All members are static, so an instance is never needed; the internal constructor keeps
        /// code outside this assembly from creating one, and the attribute suppresses the analyzer
        /// warning that this private-looking code is never called.
        /// </summary>
        [global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
        internal stringhe() {
        }
        
        /// <summary>
        ///   Restituisce l'istanza di ResourceManager nella cache utilizzata da questa classe.
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        public static global::System.Resources.ResourceManager ResourceManager {
            get {
                // The check and the assignment below take no lock: if two threads make the first
                // read at the same moment, each may build a manager and the later assignment
                // replaces the earlier one. Both instances point at the same embedded resources,
                // so callers get the same strings either way.
                if (object.ReferenceEquals(resourceMan, null)) {
                    // The base name "Resources.stringhe" is looked up in the assembly that defines
                    // this class, so that assembly must embed a resource named
                    // "Resources.stringhe.resources" for the neutral culture, and satellite
                    // assemblies supply the other cultures. The base name does not follow this
                    // class's namespace: moving or renaming the class leaves lookups unchanged,
                    // but renaming the embedded resource makes the manager unable to find any
                    // entry.
                    global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("Resources.stringhe", typeof(stringhe).Assembly);
                    resourceMan = temp;
                }
                // Callers may also use this instance directly, with GetString on keys that have no
                // property here or with an explicit culture that ignores the shared override.
                return resourceMan;
            }
        }
        
        /// <summary>
        ///   Esegue l'override della proprietà CurrentUICulture del thread corrente per tutte le
        ///   ricerche di risorse eseguite utilizzando questa classe di risorse di tipo strongly-typed.
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        public static global::System.Globalization.CultureInfo Culture {
            get {
                // Returns only what was last stored through the setter; it does not report the
                // thread culture that lookups fall back to while this is null.
                return resourceCulture;
            }
            set {
                // Any CultureInfo is accepted without checks, and storing null goes back to
                // per-thread lookup. The new value takes effect on the next property read on any
                // thread, including reads already in flight on other threads once they reach their
                // GetString call.
                resourceCulture = value;
            }
        }
        
        /// <summary>
        /// Each property from here to the end has the same shape: a getter that passes its own
        /// name, spelled exactly, as the key, together with the shared culture field. Keys are
        /// matched case-sensitively, because this class never sets IgnoreCase on the manager, so an
        /// entry in the .resx that differs from the property name only in letter case is not found.
        /// </summary>
        public static string abilita_mp {
            get {
                // For a culture such as it-IT, GetString tries it-IT, then it, then the neutral
                // resources, and returns the first match. If the key exists in none of them it
                // returns null, so code that uses the result directly as text must expect null
                // when an entry is absent from the resources. If no resource set can be located at
                // all, it throws MissingManifestResourceException instead, and if the entry is not
                // a string it throws InvalidOperationException.
                return ResourceManager.GetString("abilita_mp", resourceCulture);
            }
        }
        
        /// <summary>
        /// The getter re-reads the resources every time, so two reads of the same property can
        /// return different text if Culture is changed between them.
        /// </summary>
        public static string allranges {
            get {
                return ResourceManager.GetString("allranges", resourceCulture);
            }
        }
        
        public static string archivio_db {
            get {
                return ResourceManager.GetString("archivio_db", resourceCulture);
            }
        }
        
        public static string assegna_pr {
            get {
                return ResourceManager.GetString("assegna_pr", resourceCulture);
            }
        }
        
        /// <summary>
        /// Properties are listed in name order with letter case ignored, which is why this one
        /// follows assegna_pr. Their position in the file does not affect lookup, only where a
        /// regenerated entry will appear.
        /// </summary>
        public static string Auto_hall_monitors_web {
            get {
                return ResourceManager.GetString("Auto_hall_monitors_web", resourceCulture);
            }
        }
        
        /// <summary>
        /// best_1 to best_6 form an unbroken numbered run; each number is still a separate key with
        /// its own translations.
        /// </summary>
        public static string best_1 {
            get {
                return ResourceManager.GetString("best_1", resourceCulture);
            }
        }
        
        public static string best_2 {
            get {
                return ResourceManager.GetString("best_2", resourceCulture);
            }
        }
        
        public static string best_3 {
            get {
                return ResourceManager.GetString("best_3", resourceCulture);
            }
        }
        
        public static string best_4 {
            get {
                return ResourceManager.GetString("best_4", resourceCulture);
            }
        }
        
        public static string best_5 {
            get {
                return ResourceManager.GetString("best_5", resourceCulture);
            }
        }
        
        public static string best_6 {
            get {
                return ResourceManager.GetString("best_6", resourceCulture);
            }
        }
        
        /// <summary>
        /// A separate key from Generic_bronzo further down; the two are resolved independently, so
        /// editing one entry in the resources does not change the text the other returns.
        /// </summary>
        public static string bronzo {
            get {
                return ResourceManager.GetString("bronzo", resourceCulture);
            }
        }
        
        /// <summary>
        /// Numbered names sort as text, not as numbers: C_Combo_load1 is followed by load10 to
        /// load19 and only then by load2. The run covers every number from 1 to 19.
        /// </summary>
        public static string C_Combo_load1 {
            get {
                return ResourceManager.GetString("C_Combo_load1", resourceCulture);
            }
        }
        
        /// <summary>
        /// Example of the text ordering: load10 sits between load1 and load11 because "10" compares
        /// after "1" and before "11" character by character.
        /// </summary>
        public static string C_Combo_load10 {
            get {
                return ResourceManager.GetString("C_Combo_load10", resourceCulture);
            }
        }
        
        public static string C_Combo_load11 {
            get {
                return ResourceManager.GetString("C_Combo_load11", resourceCulture);
            }
        }
        
        public static string C_Combo_load12 {
            get {
                return ResourceManager.GetString("C_Combo_load12", resourceCulture);
            }
        }
        
        public static string C_Combo_load13 {
            get {
                return ResourceManager.GetString("C_Combo_load13", resourceCulture);
            }
        }
        
        public static string C_Combo_load14 {
            get {
                return ResourceManager.GetString("C_Combo_load14", resourceCulture);
            }
        }
        
        public static string C_Combo_load15 {
            get {
                return ResourceManager.GetString("C_Combo_load15", resourceCulture);
            }
        }
        
        public static string C_Combo_load16 {
            get {
                return ResourceManager.GetString("C_Combo_load16", resourceCulture);
            }
        }
        
        public static string C_Combo_load17 {
            get {
                return ResourceManager.GetString("C_Combo_load17", resourceCulture);
            }
        }
        
        public static string C_Combo_load18 {
            get {
                return ResourceManager.GetString("C_Combo_load18", resourceCulture);
            }
        }
        
        public static string C_Combo_load19 {
            get {
                return ResourceManager.GetString("C_Combo_load19", resourceCulture);
            }
        }
        
        public static string C_Combo_load2 {
            get {
                return ResourceManager.GetString("C_Combo_load2", resourceCulture);
            }
        }
        
        public static string C_Combo_load3 {
            get {
                return ResourceManager.GetString("C_Combo_load3", resourceCulture);
            }
        }
        
        public static string C_Combo_load4 {
            get {
                return ResourceManager.GetString("C_Combo_load4", resourceCulture);
            }
        }
        
        public static string C_Combo_load5 {
            get {
                return ResourceManager.GetString("C_Combo_load5", resourceCulture);
            }
        }
        
        public static string C_Combo_load6 {
            get {
                return ResourceManager.GetString("C_Combo_load6", resourceCulture);
            }
        }
        
        public static string C_Combo_load7 {
            get {
                return ResourceManager.GetString("C_Combo_load7", resourceCulture);
            }
        }
        
        public static string C_Combo_load8 {
            get {
                return ResourceManager.GetString("C_Combo_load8", resourceCulture);
            }
        }
        
        public static string C_Combo_load9 {
            get {
                return ResourceManager.GetString("C_Combo_load9", resourceCulture);
            }
        }
        
        public static string calcolo_auto_premi {
            get {
                return ResourceManager.GetString("calcolo_auto_premi", resourceCulture);
            }
        }
        
        public static string campo_chiuso {
            get {
                return ResourceManager.GetString("campo_chiuso", resourceCulture);
            }
        }
        
        public static string campo_iniziale_scorrere {
            get {
                return ResourceManager.GetString("campo_iniziale_scorrere", resourceCulture);
            }
        }
        
        public static string campo_scorrere {
            get {
                return ResourceManager.GetString("campo_scorrere", resourceCulture);
            }
        }
        
        public static string cancella_class_speciali {
            get {
                return ResourceManager.GetString("cancella_class_speciali", resourceCulture);
            }
        }
        
        public static string cancella_pr {
            get {
                return ResourceManager.GetString("cancella_pr", resourceCulture);
            }
        }
        
        public static string cancella_tutte_finali1 {
            get {
                return ResourceManager.GetString("cancella_tutte_finali1", resourceCulture);
            }
        }
        
        public static string cancella_tutte_finali2 {
            get {
                return ResourceManager.GetString("cancella_tutte_finali2", resourceCulture);
            }
        }
        
        /// <summary>
        /// The chip-prefixed keys mix a lowercase c and an uppercase C; because sorting ignores
        /// case they are interleaved here, but each key still has to match its own spelling exactly
        /// in the resources.
        /// </summary>
        public static string chip_accredito {
            get {
                return ResourceManager.GetString("chip_accredito", resourceCulture);
            }
        }
        
        public static string chip_addebito {
            get {
                return ResourceManager.GetString("chip_addebito", resourceCulture);
            }
        }
        
        /// <summary>
        /// Uppercase Chip_ in this key; an entry named chip_Banditi_listavuota would be a different
        /// key and would not be returned here.
        /// </summary>
        public static string Chip_Banditi_listavuota {
            get {
                return ResourceManager.GetString("Chip_Banditi_listavuota", resourceCulture);
            }
        }
        
        public static string Chip_Banditi_tirpres {
            get {
                return ResourceManager.GetString("Chip_Banditi_tirpres", resourceCulture);
            }
        }
        
        public static string chip_bonus {
            get {
                return ResourceManager.GetString("chip_bonus", resourceCulture);
            }
        }
        
        public static string chip_bonus_errato {
            get {
                return ResourceManager.GetString("chip_bonus_errato", resourceCulture);
            }
        }
        
        public static string chip_cancella_reports_singolo {
            get {
                return ResourceManager.GetString("chip_cancella_reports_singolo", resourceCulture);
            }
        }
        
        public static string chip_cancella_reports_tutti {
            get {
                return ResourceManager.GetString("chip_cancella_reports_tutti", resourceCulture);
            }
        }
        
        /// <summary>
        /// Chip_cancellachip and Chip_caricachip keep the uppercase C; see the case rule noted on
        /// the first property.
        /// </summary>
        public static string Chip_cancellachip {
            get {
                return ResourceManager.GetString("Chip_cancellachip", resourceCulture);
            }
        }
        
        public static string Chip_caricachip {
            get {
                return ResourceManager.GetString("Chip_caricachip", resourceCulture);
            }
        }
        
        public static string chip_club_nuova_ok {
            get {
                return ResourceManager.GetString("chip_club_nuova_ok", resourceCulture);
            }
        }
        
        public static string chip_conversione {
            get {
                return ResourceManager.GetString("chip_conversione", resourceCulture);
            }
        }
        
        public static string chip_del_nuova_ok {
            get {
                return ResourceManager.GetString("chip_del_nuova_ok", resourceCulture);
            }
        }
        
        public static string chip_device {
            get {
                return ResourceManager.GetString("chip_device", resourceCulture);
            }
        }
        
        public static string chip_differenza {
            get {
                return ResourceManager.GetString("chip_differenza", resourceCulture);
            }
        }
        
        public static string chip_differenza_campo {
            get {
                return ResourceManager.GetString("chip_differenza_campo", resourceCulture);
            }
        }
        
        public static string Chip_escluso {
            get {
                return ResourceManager.GetString("Chip_escluso", resourceCulture);
            }
        }
        
        public static string chip_esporta {
            get {
                return ResourceManager.GetString("chip_esporta", resourceCulture);
            }
        }
        
        public static string chip_fareunsetup {
            get {
                return ResourceManager.GetString("chip_fareunsetup", resourceCulture);
            }
        }
        
        public static string chip_import_report_box {
            get {
                return ResourceManager.GetString("chip_import_report_box", resourceCulture);
            }
        }
        
        public static string chip_import_selected {
            get {
                return ResourceManager.GetString("chip_import_selected", resourceCulture);
            }
        }
        
        public static string chip_importa {
            get {
                return ResourceManager.GetString("chip_importa", resourceCulture);
            }
        }
        
        public static string chip_incasso {
            get {
                return ResourceManager.GetString("chip_incasso", resourceCulture);
            }
        }
        
        public static string chip_inserire_nuova_psw {
            get {
                return ResourceManager.GetString("chip_inserire_nuova_psw", resourceCulture);
            }
        }
        
        public static string chip_inserire_vecchia_psw {
            get {
                return ResourceManager.GetString("chip_inserire_vecchia_psw", resourceCulture);
            }
        }
        
        /// <summary>
        /// Chip_leggi and Chip_load1 use the uppercase prefix while chip_max and the following keys
        /// use the lowercase one; both spellings coexist in this group.
        /// </summary>
        public static string Chip_leggi {
            get {
                return ResourceManager.GetString("Chip_leggi", resourceCulture);
            }
        }
        
        public static string Chip_load1 {
            get {
                return ResourceManager.GetString("Chip_load1", resourceCulture);
            }
        }
        
        public static string chip_max {
            get {
                return ResourceManager.GetString("chip_max", resourceCulture);
            }
        }
        
        public static string chip_modalita_continua {
            get {
                return ResourceManager.GetString("chip_modalita_continua", resourceCulture);
            }
        }
        
        public static string chip_modalita_squadra {
            get {
                return ResourceManager.GetString("chip_modalita_squadra", resourceCulture);
            }
        }
        
        public static string Chip_nuova {
            get {
                return ResourceManager.GetString("Chip_nuova", resourceCulture);
            }
        }
        
        public static string chip_pareggio {
            get {
                return ResourceManager.GetString("chip_pareggio", resourceCulture);
            }
        }
        
        public static string chip_password_cancella_reports {
            get {
                return ResourceManager.GetString("chip_password_cancella_reports", resourceCulture);
            }
        }
        
        public static string chip_Percodice {
            get {
                return ResourceManager.GetString("chip_Percodice", resourceCulture);
            }
        }
        
        public static string chip_Pertipologia {
            get {
                return ResourceManager.GetString("chip_Pertipologia", resourceCulture);
            }
        }
        
        /// <summary>
        /// The Chip_prog keys exist only for 1 and for 6 to 11; a caller that builds key names from
        /// a counter and passes them to ResourceManager.GetString would receive null for 2 to 5.
        /// </summary>
        public static string Chip_prog1 {
            get {
                return ResourceManager.GetString("Chip_prog1", resourceCulture);
            }
        }
        
        /// <summary>
        /// Chip_prog10 and Chip_prog11 sort before Chip_prog6 because names are ordered as text.
        /// </summary>
        public static string Chip_prog10 {
            get {
                return ResourceManager.GetString("Chip_prog10", resourceCulture);
            }
        }
        
        public static string Chip_prog11 {
            get {
                return ResourceManager.GetString("Chip_prog11", resourceCulture);
            }
        }
        
        public static string Chip_prog6 {
            get {
                return ResourceManager.GetString("Chip_prog6", resourceCulture);
            }
        }
        
        public static string Chip_prog7 {
            get {
                return ResourceManager.GetString("Chip_prog7", resourceCulture);
            }
        }
        
        public static string Chip_prog8 {
            get {
                return ResourceManager.GetString("Chip_prog8", resourceCulture);
            }
        }
        
        public static string Chip_prog9 {
            get {
                return ResourceManager.GetString("Chip_prog9", resourceCulture);
            }
        }
        
        public static string chip_rapporto {
            get {
                return ResourceManager.GetString("chip_rapporto", resourceCulture);
            }
        }
        
        public static string chip_rapporto_da_a {
            get {
                return ResourceManager.GetString("chip_rapporto_da_a", resourceCulture);
            }
        }
        
        public static string chip_registra_cancellazione {
            get {
                return ResourceManager.GetString("chip_registra_cancellazione", resourceCulture);
            }
        }
        
        /// <summary>
        /// Chip_report1 to Chip_report5 form an unbroken numbered run.
        /// </summary>
        public static string Chip_report1 {
            get {
                return ResourceManager.GetString("Chip_report1", resourceCulture);
            }
        }
        
        public static string Chip_report2 {
            get {
                return ResourceManager.GetString("Chip_report2", resourceCulture);
            }
        }
        
        public static string Chip_report3 {
            get {
                return ResourceManager.GetString("Chip_report3", resourceCulture);
            }
        }
        
        public static string Chip_report4 {
            get {
                return ResourceManager.GetString("Chip_report4", resourceCulture);
            }
        }
        
        public static string Chip_report5 {
            get {
                return ResourceManager.GetString("Chip_report5", resourceCulture);
            }
        }
        
        public static string chip_residuo_chip {
            get {
                return ResourceManager.GetString("chip_residuo_chip", resourceCulture);
            }
        }
        
        public static string chip_ricarica {
            get {
                return ResourceManager.GetString("chip_ricarica", resourceCulture);
            }
        }
        
        public static string chip_ricarica_errata {
            get {
                return ResourceManager.GetString("chip_ricarica_errata", resourceCulture);
            }
        }
        
        public static string chip_rientro {
            get {
                return ResourceManager.GetString("chip_rientro", resourceCulture);
            }
        }
        
        public static string chip_saldocassa {
            get {
                return ResourceManager.GetString("chip_saldocassa", resourceCulture);
            }
        }
        
        public static string Chip_salvapsw {
            get {
                return ResourceManager.GetString("Chip_salvapsw", resourceCulture);
            }
        }
        
        public static string chip_scadenza {
            get {
                return ResourceManager.GetString("chip_scadenza", resourceCulture);
            }
        }
        
        public static string chip_scoperto {
            get {
                return ResourceManager.GetString("chip_scoperto", resourceCulture);
            }
        }
        
        public static string chip_scoperto_cassa {
            get {
                return ResourceManager.GetString("chip_scoperto_cassa", resourceCulture);
            }
        }
        
        public static string Chip_status {
            get {
                return ResourceManager.GetString("Chip_status", resourceCulture);
            }
        }
        
        public static string chip_totale_senza_speso {
            get {
                return ResourceManager.GetString("chip_totale_senza_speso", resourceCulture);
            }
        }
        
        /// <summary>
        /// chip_USB_error1 and chip_USB_error2 are distinct keys; neither falls back to the other
        /// when one is absent.
        /// </summary>
        public static string chip_USB_error1 {
            get {
                return ResourceManager.GetString("chip_USB_error1", resourceCulture);
            }
        }
        
        public static string chip_USB_error2 {
            get {
                return ResourceManager.GetString("chip_USB_error2", resourceCulture);
            }
        }
        
        public static string chip_USB_preparation {
            get {
                return ResourceManager.GetString("chip_USB_preparation", resourceCulture);
            }
        }
        
        public static string chip_USB_selection {
            get {
                return ResourceManager.GetString("chip_USB_selection", resourceCulture);
            }
        }
        
        public static string chip_vecchia_errata {
            get {
                return ResourceManager.GetString("chip_vecchia_errata", resourceCulture);
            }
        }
        
        public static string chip_write_request {
            get {
                return ResourceManager.GetString("chip_write_request", resourceCulture);
            }
        }
        
        /// <summary>
        /// clockreset has no prefix and is looked up like every other key, by its exact name.
        /// </summary>
        public static string clockreset {
            get {
                return ResourceManager.GetString("clockreset", resourceCulture);
            }
        }
        
        /// <summary>
        /// The Com_ keys are two numbered entries, Com_chiusa1 and Com_chiusa2, followed by single
        /// entries; the uppercase C must match in the resources.
        /// </summary>
        public static string Com_chiusa1 {
            get {
                return ResourceManager.GetString("Com_chiusa1", resourceCulture);
            }
        }
        
        public static string Com_chiusa2 {
            get {
                return ResourceManager.GetString("Com_chiusa2", resourceCulture);
            }
        }
        
        public static string Com_errore {
            get {
                return ResourceManager.GetString("Com_errore", resourceCulture);
            }
        }
        
        public static string Com_nook {
            get {
                return ResourceManager.GetString("Com_nook", resourceCulture);
            }
        }
        
        public static string Com_noresponse {
            get {
                return ResourceManager.GetString("Com_noresponse", resourceCulture);
            }
        }
        
        public static string Com_ok {
            get {
                return ResourceManager.GetString("Com_ok", resourceCulture);
            }
        }
        
        public static string Com_riprova {
            get {
                return ResourceManager.GetString("Com_riprova", resourceCulture);
            }
        }
        
        public static string come_iniziare {
            get {
                return ResourceManager.GetString("come_iniziare", resourceCulture);
            }
        }
        
        /// <summary>
        /// configura_ag5 and configura_mp are separate keys despite the shared prefix.
        /// </summary>
        public static string configura_ag5 {
            get {
                return ResourceManager.GetString("configura_ag5", resourceCulture);
            }
        }
        
        public static string configura_mp {
            get {
                return ResourceManager.GetString("configura_mp", resourceCulture);
            }
        }
        
        /// <summary>
        /// Uppercase C here, unlike the lowercase keys around it; the exact spelling is what
        /// GetString matches.
        /// </summary>
        public static string Custom_delay {
            get {
                return ResourceManager.GetString("Custom_delay", resourceCulture);
            }
        }
        
        public static string dbcorrotto {
            get {
                return ResourceManager.GetString("dbcorrotto", resourceCulture);
            }
        }
        
        /// <summary>
        /// DC_Risult_load1 to load6 form an unbroken run, followed by DC_Risult_msg1 to msg7.
        /// </summary>
        public static string DC_Risult_load1 {
            get {
                return ResourceManager.GetString("DC_Risult_load1", resourceCulture);
            }
        }
        
        public static string DC_Risult_load2 {
            get {
                return ResourceManager.GetString("DC_Risult_load2", resourceCulture);
            }
        }
        
        public static string DC_Risult_load3 {
            get {
                return ResourceManager.GetString("DC_Risult_load3", resourceCulture);
            }
        }
        
        public static string DC_Risult_load4 {
            get {
                return ResourceManager.GetString("DC_Risult_load4", resourceCulture);
            }
        }
        
        public static string DC_Risult_load5 {
            get {
                return ResourceManager.GetString("DC_Risult_load5", resourceCulture);
            }
        }
        
        public static string DC_Risult_load6 {
            get {
                return ResourceManager.GetString("DC_Risult_load6", resourceCulture);
            }
        }
        
        /// <summary>
        /// The msg run for DC_Risult covers 1 to 7 with no gaps.
        /// </summary>
        public static string DC_Risult_msg1 {
            get {
                return ResourceManager.GetString("DC_Risult_msg1", resourceCulture);
            }
        }
        
        public static string DC_Risult_msg2 {
            get {
                return ResourceManager.GetString("DC_Risult_msg2", resourceCulture);
            }
        }
        
        public static string DC_Risult_msg3 {
            get {
                return ResourceManager.GetString("DC_Risult_msg3", resourceCulture);
            }
        }
        
        public static string DC_Risult_msg4 {
            get {
                return ResourceManager.GetString("DC_Risult_msg4", resourceCulture);
            }
        }
        
        public static string DC_Risult_msg5 {
            get {
                return ResourceManager.GetString("DC_Risult_msg5", resourceCulture);
            }
        }
        
        public static string DC_Risult_msg6 {
            get {
                return ResourceManager.GetString("DC_Risult_msg6", resourceCulture);
            }
        }
        
        public static string DC_Risult_msg7 {
            get {
                return ResourceManager.GetString("DC_Risult_msg7", resourceCulture);
            }
        }
        
        /// <summary>
        /// DC_Squadre_msg1 to msg5 form an unbroken run.
        /// </summary>
        public static string DC_Squadre_msg1 {
            get {
                return ResourceManager.GetString("DC_Squadre_msg1", resourceCulture);
            }
        }
        
        public static string DC_Squadre_msg2 {
            get {
                return ResourceManager.GetString("DC_Squadre_msg2", resourceCulture);
            }
        }
        
        public static string DC_Squadre_msg3 {
            get {
                return ResourceManager.GetString("DC_Squadre_msg3", resourceCulture);
            }
        }
        
        public static string DC_Squadre_msg4 {
            get {
                return ResourceManager.GetString("DC_Squadre_msg4", resourceCulture);
            }
        }
        
        public static string DC_Squadre_msg5 {
            get {
                return ResourceManager.GetString("DC_Squadre_msg5", resourceCulture);
            }
        }
        
        /// <summary>
        /// delete_all_gare, Disconnect_monitor and distribuzione_premi_new sort together because
        /// case is ignored when ordering.
        /// </summary>
        public static string delete_all_gare {
            get {
                return ResourceManager.GetString("delete_all_gare", resourceCulture);
            }
        }
        
        public static string Disconnect_monitor {
            get {
                return ResourceManager.GetString("Disconnect_monitor", resourceCulture);
            }
        }
        
        public static string distribuzione_premi_new {
            get {
                return ResourceManager.GetString("distribuzione_premi_new", resourceCulture);
            }
        }
        
        /// <summary>
        /// Start of the epmenu_ group, the second largest block here. Within it, names mixing upper
        /// and lower case are ordered ignoring case, so epmenu_cancellagaradalweb falls between
        /// epmenu_CancellaClassifiche and epmenu_CancellaTutte.
        /// </summary>
        public static string epmenu_Aggiorna {
            get {
                return ResourceManager.GetString("epmenu_Aggiorna", resourceCulture);
            }
        }
        
        /// <summary>
        /// epmenu_Aggiorna, epmenu_AggiornaClassifiche and the following names that extend it are
        /// unrelated keys; a longer name never falls back to a shorter one that shares its start.
        /// </summary>
        public static string epmenu_AggiornaClassifiche {
            get {
                return ResourceManager.GetString("epmenu_AggiornaClassifiche", resourceCulture);
            }
        }
        
        public static string epmenu_AggiornaClassificheAppro {
            get {
                return ResourceManager.GetString("epmenu_AggiornaClassificheAppro", resourceCulture);
            }
        }
        
        public static string epmenu_AggiornaRisultati {
            get {
                return ResourceManager.GetString("epmenu_AggiornaRisultati", resourceCulture);
            }
        }
        
        public static string epmenu_AggiornaSquadre {
            get {
                return ResourceManager.GetString("epmenu_AggiornaSquadre", resourceCulture);
            }
        }
        
        public static string epmenu_Apertura {
            get {
                return ResourceManager.GetString("epmenu_Apertura", resourceCulture);
            }
        }
        
        public static string epmenu_Approvata {
            get {
                return ResourceManager.GetString("epmenu_Approvata", resourceCulture);
            }
        }
        
        public static string epmenu_Approvate {
            get {
                return ResourceManager.GetString("epmenu_Approvate", resourceCulture);
            }
        }
        
        public static string epmenu_CancellaClassifiche {
            get {
                return ResourceManager.GetString("epmenu_CancellaClassifiche", resourceCulture);
            }
        }
        
        /// <summary>
        /// Lowercase after the prefix, unlike its neighbours; this key must appear in the resources
        /// in exactly this form.
        /// </summary>
        public static string epmenu_cancellagaradalweb {
            get {
                return ResourceManager.GetString("epmenu_cancellagaradalweb", resourceCulture);
            }
        }
        
        public static string epmenu_cancellagareselezionate {
            get {
                return ResourceManager.GetString("epmenu_cancellagareselezionate", resourceCulture);
            }
        }
        
        public static string epmenu_CancellaTutte {
            get {
                return ResourceManager.GetString("epmenu_CancellaTutte", resourceCulture);
            }
        }
        
        /// <summary>
        /// epmenu_cfgnook and epmenu_cfgok are separate keys; neither falls back to the other.
        /// </summary>
        public static string epmenu_cfgnook {
            get {
                return ResourceManager.GetString("epmenu_cfgnook", resourceCulture);
            }
        }
        
        public static string epmenu_cfgok {
            get {
                return ResourceManager.GetString("epmenu_cfgok", resourceCulture);
            }
        }
        
        public static string epmenu_chiudifinestra {
            get {
                return ResourceManager.GetString("epmenu_chiudifinestra", resourceCulture);
            }
        }
        
        public static string epmenu_ClassificheSpeciali {
            get {
                return ResourceManager.GetString("epmenu_ClassificheSpeciali", resourceCulture);
            }
        }
        
        /// <summary>
        /// epmenu_classnook and epmenu_classok follow the same pairing of separate keys as the cfg
        /// pair above.
        /// </summary>
        public static string epmenu_classnook {
            get {
                return ResourceManager.GetString("epmenu_classnook", resourceCulture);
            }
        }
        
        public static string epmenu_classok {
            get {
                return ResourceManager.GetString("epmenu_classok", resourceCulture);
            }
        }
        
        public static string epmenu_Concentratore {
            get {
                return ResourceManager.GetString("epmenu_Concentratore", resourceCulture);
            }
        }
        
        public static string epmenu_congratulazioni {
            get {
                return ResourceManager.GetString("epmenu_congratulazioni", resourceCulture);
            }
        }
        
        /// <summary>
        /// epmenu_connnook has no matching ok entry in this class.
        /// </summary>
        public static string epmenu_connnook {
            get {
                return ResourceManager.GetString("epmenu_connnook", resourceCulture);
            }
        }
        
        public static string epmenu_ControlloStatini {
            get {
                return ResourceManager.GetString("epmenu_ControlloStatini", resourceCulture);
            }
        }
        
        public static string epmenu_datagare {
            get {
                return ResourceManager.GetString("epmenu_datagare", resourceCulture);
            }
        }
        
        public static string epmenu_deletefilepdf {
            get {
                return ResourceManager.GetString("epmenu_deletefilepdf", resourceCulture);
            }
        }
        
        public static string epmenu_email {
            get {
                return ResourceManager.GetString("epmenu_email", resourceCulture);
            }
        }
        
        public static string epmenu_FormazioneSquadre {
            get {
                return ResourceManager.GetString("epmenu_FormazioneSquadre", resourceCulture);
            }
        }
        
        public static string epmenu_GiornodiGara {
            get {
                return ResourceManager.GetString("epmenu_GiornodiGara", resourceCulture);
            }
        }
        
        public static string epmenu_ImpostazioneGara {
            get {
                return ResourceManager.GetString("epmenu_ImpostazioneGara", resourceCulture);
            }
        }
        
        public static string epmenu_Impostazioni {
            get {
                return ResourceManager.GetString("epmenu_Impostazioni", resourceCulture);
            }
        }
        
        public static string epmenu_ImpostazionidiSistema {
            get {
                return ResourceManager.GetString("epmenu_ImpostazionidiSistema", resourceCulture);
            }
        }
        
        public static string epmenu_ImpostazioniSoftware {
            get {
                return ResourceManager.GetString("epmenu_ImpostazioniSoftware", resourceCulture);
            }
        }
        
        public static string epmenu_Info {
            get {
                return ResourceManager.GetString("epmenu_Info", resourceCulture);
            }
        }
        
        public static string epmenu_inviafilepdf {
            get {
                return ResourceManager.GetString("epmenu_inviafilepdf", resourceCulture);
            }
        }
        
        /// <summary>
        /// epmenu_label1 is a string entry like the others; the name alone places no constraint on
        /// the resource type, but GetString requires the stored value to be a string.
        /// </summary>
        public static string epmenu_label1 {
            get {
                return ResourceManager.GetString("epmenu_label1", resourceCulture);
            }
        }
        
        /// <summary>
        /// epmenu_lineanook, like the other nook keys, is resolved on its own.
        /// </summary>
        public static string epmenu_lineanook {
            get {
                return ResourceManager.GetString("epmenu_lineanook", resourceCulture);
            }
        }
        
        public static string epmenu_ListaCategorie {
            get {
                return ResourceManager.GetString("epmenu_ListaCategorie", resourceCulture);
            }
        }
        
        public static string epmenu_ListaCompleta {
            get {
                return ResourceManager.GetString("epmenu_ListaCompleta", resourceCulture);
            }
        }
        
        public static string epmenu_ListadelleNazioni {
            get {
                return ResourceManager.GetString("epmenu_ListadelleNazioni", resourceCulture);
            }
        }
        
        public static string epmenu_ListaIscritti {
            get {
                return ResourceManager.GetString("epmenu_ListaIscritti", resourceCulture);
            }
        }
        
        public static string epmenu_ListaUnivoca {
            get {
                return ResourceManager.GetString("epmenu_ListaUnivoca", resourceCulture);
            }
        }
        
        /// <summary>
        /// The identifier and the key both contain a non-ASCII letter; the resources must use the
        /// same Unicode form of that letter, since a differently composed spelling is a different
        /// key and would not match.
        /// </summary>
        public static string epmenu_MenùCampi {
            get {
                return ResourceManager.GetString("epmenu_MenùCampi", resourceCulture);
            }
        }
        
        public static string epmenu_MonitorsdiClassifica {
            get {
                return ResourceManager.GetString("epmenu_MonitorsdiClassifica", resourceCulture);
            }
        }
        
        public static string epmenu_MonitorsdiRisultati {
            get {
                return ResourceManager.GetString("epmenu_MonitorsdiRisultati", resourceCulture);
            }
        }
        
        /// <summary>
        /// The epmenu_msg series runs from msg3 to msg19, with no msg1 or msg2 key in this class;
        /// msg10 to msg19 come first because names sort as text.
        /// </summary>
        public static string epmenu_msg10 {
            get {
                return ResourceManager.GetString("epmenu_msg10", resourceCulture);
            }
        }
        
        public static string epmenu_msg11 {
            get {
                return ResourceManager.GetString("epmenu_msg11", resourceCulture);
            }
        }
        
        public static string epmenu_msg12 {
            get {
                return ResourceManager.GetString("epmenu_msg12", resourceCulture);
            }
        }
        
        public static string epmenu_msg13 {
            get {
                return ResourceManager.GetString("epmenu_msg13", resourceCulture);
            }
        }
        
        public static string epmenu_msg14 {
            get {
                return ResourceManager.GetString("epmenu_msg14", resourceCulture);
            }
        }
        
        public static string epmenu_msg15 {
            get {
                return ResourceManager.GetString("epmenu_msg15", resourceCulture);
            }
        }
        
        public static string epmenu_msg16 {
            get {
                return ResourceManager.GetString("epmenu_msg16", resourceCulture);
            }
        }
        
        public static string epmenu_msg17 {
            get {
                return ResourceManager.GetString("epmenu_msg17", resourceCulture);
            }
        }
        
        public static string epmenu_msg18 {
            get {
                return ResourceManager.GetString("epmenu_msg18", resourceCulture);
            }
        }
        
        public static string epmenu_msg19 {
            get {
                return ResourceManager.GetString("epmenu_msg19", resourceCulture);
            }
        }
        
        /// <summary>
        /// epmenu_msg3 to msg9 follow the two-digit entries in this listing; numerically they
        /// precede them.
        /// </summary>
        public static string epmenu_msg3 {
            get {
                return ResourceManager.GetString("epmenu_msg3", resourceCulture);
            }
        }
        
        public static string epmenu_msg4 {
            get {
                return ResourceManager.GetString("epmenu_msg4", resourceCulture);
            }
        }
        
        public static string epmenu_msg5 {
            get {
                return ResourceManager.GetString("epmenu_msg5", resourceCulture);
            }
        }
        
        public static string epmenu_msg6 {
            get {
                return ResourceManager.GetString("epmenu_msg6", resourceCulture);
            }
        }
        
        public static string epmenu_msg7 {
            get {
                return ResourceManager.GetString("epmenu_msg7", resourceCulture);
            }
        }
        
        public static string epmenu_msg8 {
            get {
                return ResourceManager.GetString("epmenu_msg8", resourceCulture);
            }
        }
        
        public static string epmenu_msg9 {
            get {
                return ResourceManager.GetString("epmenu_msg9", resourceCulture);
            }
        }
        
        /// <summary>
        /// These epmenu_msg keys with word suffixes are independent of the numbered msg keys above.
        /// </summary>
        public static string epmenu_msgattenzione {
            get {
                return ResourceManager.GetString("epmenu_msgattenzione", resourceCulture);
            }
        }
        
        public static string epmenu_msgdelete {
            get {
                return ResourceManager.GetString("epmenu_msgdelete", resourceCulture);
            }
        }
        
        public static string epmenu_msginformazione {
            get {
                return ResourceManager.GetString("epmenu_msginformazione", resourceCulture);
            }
        }
        
        public static string epmenu_msgoperazionecpl {
            get {
                return ResourceManager.GetString("epmenu_msgoperazionecpl", resourceCulture);
            }
        }
        
        public static string epmenu_msgoperazioneno {
            get {
                return ResourceManager.GetString("epmenu_msgoperazioneno", resourceCulture);
            }
        }
        
        public static string epmenu_msgprocedere {
            get {
                return ResourceManager.GetString("epmenu_msgprocedere", resourceCulture);
            }
        }
        
        public static string epmenu_msgreset {
            get {
                return ResourceManager.GetString("epmenu_msgreset", resourceCulture);
            }
        }
        
        public static string epmenu_msgrichiesta {
            get {
                return ResourceManager.GetString("epmenu_msgrichiesta", resourceCulture);
            }
        }
        
        public static string epmenu_OnLine {
            get {
                return ResourceManager.GetString("epmenu_OnLine", resourceCulture);
            }
        }
        
        public static string epmenu_OrariGara {
            get {
                return ResourceManager.GetString("epmenu_OrariGara", resourceCulture);
            }
        }
        
        public static string epmenu_OrdineCampi {
            get {
                return ResourceManager.GetString("epmenu_OrdineCampi", resourceCulture);
            }
        }
        
        public static string epmenu_ParataFinale {
            get {
                return ResourceManager.GetString("epmenu_ParataFinale", resourceCulture);
            }
        }
        
        public static string epmenu_PerCartucce {
            get {
                return ResourceManager.GetString("epmenu_PerCartucce", resourceCulture);
            }
        }
        
        public static string epmenu_PerCategoria {
            get {
                return ResourceManager.GetString("epmenu_PerCategoria", resourceCulture);
            }
        }
        
        public static string epmenu_PerDorsale {
            get {
                return ResourceManager.GetString("epmenu_PerDorsale", resourceCulture);
            }
        }
        
        public static string epmenu_Performances {
            get {
                return ResourceManager.GetString("epmenu_Performances", resourceCulture);
            }
        }
        
        public static string epmenu_PerFucile {
            get {
                return ResourceManager.GetString("epmenu_PerFucile", resourceCulture);
            }
        }
        
        public static string epmenu_PerNazione {
            get {
                return ResourceManager.GetString("epmenu_PerNazione", resourceCulture);
            }
        }
        
        public static string epmenu_PerNome {
            get {
                return ResourceManager.GetString("epmenu_PerNome", resourceCulture);
            }
        }
        
        public static string epmenu_PerQualifica {
            get {
                return ResourceManager.GetString("epmenu_PerQualifica", resourceCulture);
            }
        }
        
        public static string epmenu_PerTeam {
            get {
                return ResourceManager.GetString("epmenu_PerTeam", resourceCulture);
            }
        }
        
        /// <summary>
        /// Despite its name this property returns a string; if the stored entry were an image or
        /// other object, GetString would throw InvalidOperationException rather than return it.
        /// </summary>
        public static string epmenu_picture1 {
            get {
                return ResourceManager.GetString("epmenu_picture1", resourceCulture);
            }
        }
        
        public static string epmenu_RapportoGenerico {
            get {
                return ResourceManager.GetString("epmenu_RapportoGenerico", resourceCulture);
            }
        }
        
        public static string epmenu_ReportdiGiornata {
            get {
                return ResourceManager.GetString("epmenu_ReportdiGiornata", resourceCulture);
            }
        }
        
        public static string epmenu_ReportperJury {
            get {
                return ResourceManager.GetString("epmenu_ReportperJury", resourceCulture);
            }
        }
        
        public static string epmenu_ReportperNazioni {
            get {
                return ResourceManager.GetString("epmenu_ReportperNazioni", resourceCulture);
            }
        }
        
        public static string epmenu_ReportperPresidente {
            get {
                return ResourceManager.GetString("epmenu_ReportperPresidente", resourceCulture);
            }
        }
        
        public static string epmenu_Reports {
            get {
                return ResourceManager.GetString("epmenu_Reports", resourceCulture);
            }
        }
        
        public static string epmenu_ResocontoGara {
            get {
                return ResourceManager.GetString("epmenu_ResocontoGara", resourceCulture);
            }
        }
        
        public static string epmenu_setup_sql {
            get {
                return ResourceManager.GetString("epmenu_setup_sql", resourceCulture);
            }
        }
        
        public static string epmenu_Sincro {
            get {
                return ResourceManager.GetString("epmenu_Sincro", resourceCulture);
            }
        }
        
        public static string epmenu_SquadreperCampo {
            get {
                return ResourceManager.GetString("epmenu_SquadreperCampo", resourceCulture);
            }
        }
        
        public static string epmenu_StatiniTuttiiCampi {
            get {
                return ResourceManager.GetString("epmenu_StatiniTuttiiCampi", resourceCulture);
            }
        }
        
        public static string epmenu_StatinoBianco {
            get {
                return ResourceManager.GetString("epmenu_StatinoBianco", resourceCulture);
            }
        }
        
        public static string epmenu_StatisticaPiattelli {
            get {
                return ResourceManager.GetString("epmenu_StatisticaPiattelli", resourceCulture);
            }
        }
        
        public static string epmenu_TavoliperDorsali {
            get {
                return ResourceManager.GetString("epmenu_TavoliperDorsali", resourceCulture);
            }
        }
        
        /// <summary>
        /// epmenu_text1 is a single entry; there is no numbered run behind it in this class.
        /// </summary>
        public static string epmenu_text1 {
            get {
                return ResourceManager.GetString("epmenu_text1", resourceCulture);
            }
        }
        
        public static string epmenu_tuttenazioni {
            get {
                return ResourceManager.GetString("epmenu_tuttenazioni", resourceCulture);
            }
        }
        
        /// <summary>
        /// epmenu_update, epmenu_update1 and epmenu_update2 are three separate keys; the unnumbered
        /// one is not a fallback for the numbered ones.
        /// </summary>
        public static string epmenu_update {
            get {
                return ResourceManager.GetString("epmenu_update", resourceCulture);
            }
        }
        
        public static string epmenu_update1 {
            get {
                return ResourceManager.GetString("epmenu_update1", resourceCulture);
            }
        }
        
        public static string epmenu_update2 {
            get {
                return ResourceManager.GetString("epmenu_update2", resourceCulture);
            }
        }
        
        public static string epmenu_verificagareweb {
            get {
                return ResourceManager.GetString("epmenu_verificagareweb", resourceCulture);
            }
        }
        
        public static string epmenu_WebEP {
            get {
                return ResourceManager.GetString("epmenu_WebEP", resourceCulture);
            }
        }
        
        /// <summary>
        /// Errore_CSV and errore_scorrere sort together because case is ignored when ordering, but
        /// they differ in case and are matched exactly.
        /// </summary>
        public static string Errore_CSV {
            get {
                return ResourceManager.GetString("Errore_CSV", resourceCulture);
            }
        }
        
        public static string errore_scorrere {
            get {
                return ResourceManager.GetString("errore_scorrere", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_C_Report without a number is its own key. It is followed here by F_C_Report_msg1 to
        /// msg7 and then by the numbered F_C_Report1 to F_C_Report77, whose order again follows
        /// text comparison.
        /// </summary>
        public static string F_C_Report {
            get {
                return ResourceManager.GetString("F_C_Report", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_C_Report_msg1 to msg7 form an unbroken run.
        /// </summary>
        public static string F_C_Report_msg1 {
            get {
                return ResourceManager.GetString("F_C_Report_msg1", resourceCulture);
            }
        }
        
        public static string F_C_Report_msg2 {
            get {
                return ResourceManager.GetString("F_C_Report_msg2", resourceCulture);
            }
        }
        
        public static string F_C_Report_msg3 {
            get {
                return ResourceManager.GetString("F_C_Report_msg3", resourceCulture);
            }
        }
        
        public static string F_C_Report_msg4 {
            get {
                return ResourceManager.GetString("F_C_Report_msg4", resourceCulture);
            }
        }
        
        public static string F_C_Report_msg5 {
            get {
                return ResourceManager.GetString("F_C_Report_msg5", resourceCulture);
            }
        }
        
        public static string F_C_Report_msg6 {
            get {
                return ResourceManager.GetString("F_C_Report_msg6", resourceCulture);
            }
        }
        
        public static string F_C_Report_msg7 {
            get {
                return ResourceManager.GetString("F_C_Report_msg7", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_C_Report1 to F_C_Report77 are all present; the listing reads 1, 10, 11, 111, 12 and so
        /// on because of text ordering.
        /// </summary>
        public static string F_C_Report1 {
            get {
                return ResourceManager.GetString("F_C_Report1", resourceCulture);
            }
        }
        
        public static string F_C_Report10 {
            get {
                return ResourceManager.GetString("F_C_Report10", resourceCulture);
            }
        }
        
        public static string F_C_Report11 {
            get {
                return ResourceManager.GetString("F_C_Report11", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_C_Report111 sits between 11 and 12 only because of text ordering; it is a standalone
        /// key outside the 1 to 77 run.
        /// </summary>
        public static string F_C_Report111 {
            get {
                return ResourceManager.GetString("F_C_Report111", resourceCulture);
            }
        }
        
        public static string F_C_Report12 {
            get {
                return ResourceManager.GetString("F_C_Report12", resourceCulture);
            }
        }
        
        public static string F_C_Report13 {
            get {
                return ResourceManager.GetString("F_C_Report13", resourceCulture);
            }
        }
        
        public static string F_C_Report14 {
            get {
                return ResourceManager.GetString("F_C_Report14", resourceCulture);
            }
        }
        
        public static string F_C_Report15 {
            get {
                return ResourceManager.GetString("F_C_Report15", resourceCulture);
            }
        }
        
        public static string F_C_Report16 {
            get {
                return ResourceManager.GetString("F_C_Report16", resourceCulture);
            }
        }
        
        public static string F_C_Report17 {
            get {
                return ResourceManager.GetString("F_C_Report17", resourceCulture);
            }
        }
        
        public static string F_C_Report18 {
            get {
                return ResourceManager.GetString("F_C_Report18", resourceCulture);
            }
        }
        
        public static string F_C_Report19 {
            get {
                return ResourceManager.GetString("F_C_Report19", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_C_Report2 follows F_C_Report19 in this text ordering; numerically the run continues
        /// from here with 20 to 29.
        /// </summary>
        public static string F_C_Report2 {
            get {
                return ResourceManager.GetString("F_C_Report2", resourceCulture);
            }
        }
        
        public static string F_C_Report20 {
            get {
                return ResourceManager.GetString("F_C_Report20", resourceCulture);
            }
        }
        
        public static string F_C_Report21 {
            get {
                return ResourceManager.GetString("F_C_Report21", resourceCulture);
            }
        }
        
        public static string F_C_Report22 {
            get {
                return ResourceManager.GetString("F_C_Report22", resourceCulture);
            }
        }
        
        public static string F_C_Report23 {
            get {
                return ResourceManager.GetString("F_C_Report23", resourceCulture);
            }
        }
        
        public static string F_C_Report24 {
            get {
                return ResourceManager.GetString("F_C_Report24", resourceCulture);
            }
        }
        
        public static string F_C_Report25 {
            get {
                return ResourceManager.GetString("F_C_Report25", resourceCulture);
            }
        }
        
        public static string F_C_Report26 {
            get {
                return ResourceManager.GetString("F_C_Report26", resourceCulture);
            }
        }
        
        public static string F_C_Report27 {
            get {
                return ResourceManager.GetString("F_C_Report27", resourceCulture);
            }
        }
        
        public static string F_C_Report28 {
            get {
                return ResourceManager.GetString("F_C_Report28", resourceCulture);
            }
        }
        
        public static string F_C_Report29 {
            get {
                return ResourceManager.GetString("F_C_Report29", resourceCulture);
            }
        }
        
        public static string F_C_Report3 {
            get {
                return ResourceManager.GetString("F_C_Report3", resourceCulture);
            }
        }
        
        public static string F_C_Report30 {
            get {
                return ResourceManager.GetString("F_C_Report30", resourceCulture);
            }
        }
        
        public static string F_C_Report31 {
            get {
                return ResourceManager.GetString("F_C_Report31", resourceCulture);
            }
        }
        
        public static string F_C_Report32 {
            get {
                return ResourceManager.GetString("F_C_Report32", resourceCulture);
            }
        }
        
        public static string F_C_Report33 {
            get {
                return ResourceManager.GetString("F_C_Report33", resourceCulture);
            }
        }
        
        public static string F_C_Report34 {
            get {
                return ResourceManager.GetString("F_C_Report34", resourceCulture);
            }
        }
        
        public static string F_C_Report35 {
            get {
                return ResourceManager.GetString("F_C_Report35", resourceCulture);
            }
        }
        
        public static string F_C_Report36 {
            get {
                return ResourceManager.GetString("F_C_Report36", resourceCulture);
            }
        }
        
        public static string F_C_Report37 {
            get {
                return ResourceManager.GetString("F_C_Report37", resourceCulture);
            }
        }
        
        public static string F_C_Report38 {
            get {
                return ResourceManager.GetString("F_C_Report38", resourceCulture);
            }
        }
        
        public static string F_C_Report39 {
            get {
                return ResourceManager.GetString("F_C_Report39", resourceCulture);
            }
        }
        
        public static string F_C_Report4 {
            get {
                return ResourceManager.GetString("F_C_Report4", resourceCulture);
            }
        }
        
        public static string F_C_Report40 {
            get {
                return ResourceManager.GetString("F_C_Report40", resourceCulture);
            }
        }
        
        public static string F_C_Report41 {
            get {
                return ResourceManager.GetString("F_C_Report41", resourceCulture);
            }
        }
        
        public static string F_C_Report42 {
            get {
                return ResourceManager.GetString("F_C_Report42", resourceCulture);
            }
        }
        
        public static string F_C_Report43 {
            get {
                return ResourceManager.GetString("F_C_Report43", resourceCulture);
            }
        }
        
        public static string F_C_Report44 {
            get {
                return ResourceManager.GetString("F_C_Report44", resourceCulture);
            }
        }
        
        public static string F_C_Report45 {
            get {
                return ResourceManager.GetString("F_C_Report45", resourceCulture);
            }
        }
        
        public static string F_C_Report46 {
            get {
                return ResourceManager.GetString("F_C_Report46", resourceCulture);
            }
        }
        
        public static string F_C_Report47 {
            get {
                return ResourceManager.GetString("F_C_Report47", resourceCulture);
            }
        }
        
        public static string F_C_Report48 {
            get {
                return ResourceManager.GetString("F_C_Report48", resourceCulture);
            }
        }
        
        public static string F_C_Report49 {
            get {
                return ResourceManager.GetString("F_C_Report49", resourceCulture);
            }
        }
        
        public static string F_C_Report5 {
            get {
                return ResourceManager.GetString("F_C_Report5", resourceCulture);
            }
        }
        
        public static string F_C_Report50 {
            get {
                return ResourceManager.GetString("F_C_Report50", resourceCulture);
            }
        }
        
        public static string F_C_Report51 {
            get {
                return ResourceManager.GetString("F_C_Report51", resourceCulture);
            }
        }
        
        public static string F_C_Report52 {
            get {
                return ResourceManager.GetString("F_C_Report52", resourceCulture);
            }
        }
        
        public static string F_C_Report53 {
            get {
                return ResourceManager.GetString("F_C_Report53", resourceCulture);
            }
        }
        
        public static string F_C_Report54 {
            get {
                return ResourceManager.GetString("F_C_Report54", resourceCulture);
            }
        }
        
        public static string F_C_Report55 {
            get {
                return ResourceManager.GetString("F_C_Report55", resourceCulture);
            }
        }
        
        public static string F_C_Report56 {
            get {
                return ResourceManager.GetString("F_C_Report56", resourceCulture);
            }
        }
        
        public static string F_C_Report57 {
            get {
                return ResourceManager.GetString("F_C_Report57", resourceCulture);
            }
        }
        
        public static string F_C_Report58 {
            get {
                return ResourceManager.GetString("F_C_Report58", resourceCulture);
            }
        }
        
        public static string F_C_Report59 {
            get {
                return ResourceManager.GetString("F_C_Report59", resourceCulture);
            }
        }
        
        public static string F_C_Report6 {
            get {
                return ResourceManager.GetString("F_C_Report6", resourceCulture);
            }
        }
        
        public static string F_C_Report60 {
            get {
                return ResourceManager.GetString("F_C_Report60", resourceCulture);
            }
        }
        
        public static string F_C_Report61 {
            get {
                return ResourceManager.GetString("F_C_Report61", resourceCulture);
            }
        }
        
        public static string F_C_Report62 {
            get {
                return ResourceManager.GetString("F_C_Report62", resourceCulture);
            }
        }
        
        public static string F_C_Report63 {
            get {
                return ResourceManager.GetString("F_C_Report63", resourceCulture);
            }
        }
        
        public static string F_C_Report64 {
            get {
                return ResourceManager.GetString("F_C_Report64", resourceCulture);
            }
        }
        
        public static string F_C_Report65 {
            get {
                return ResourceManager.GetString("F_C_Report65", resourceCulture);
            }
        }
        
        public static string F_C_Report66 {
            get {
                return ResourceManager.GetString("F_C_Report66", resourceCulture);
            }
        }
        
        public static string F_C_Report67 {
            get {
                return ResourceManager.GetString("F_C_Report67", resourceCulture);
            }
        }
        
        public static string F_C_Report68 {
            get {
                return ResourceManager.GetString("F_C_Report68", resourceCulture);
            }
        }
        
        public static string F_C_Report69 {
            get {
                return ResourceManager.GetString("F_C_Report69", resourceCulture);
            }
        }
        
        public static string F_C_Report7 {
            get {
                return ResourceManager.GetString("F_C_Report7", resourceCulture);
            }
        }
        
        public static string F_C_Report70 {
            get {
                return ResourceManager.GetString("F_C_Report70", resourceCulture);
            }
        }
        
        public static string F_C_Report71 {
            get {
                return ResourceManager.GetString("F_C_Report71", resourceCulture);
            }
        }
        
        public static string F_C_Report72 {
            get {
                return ResourceManager.GetString("F_C_Report72", resourceCulture);
            }
        }
        
        public static string F_C_Report73 {
            get {
                return ResourceManager.GetString("F_C_Report73", resourceCulture);
            }
        }
        
        public static string F_C_Report74 {
            get {
                return ResourceManager.GetString("F_C_Report74", resourceCulture);
            }
        }
        
        public static string F_C_Report75 {
            get {
                return ResourceManager.GetString("F_C_Report75", resourceCulture);
            }
        }
        
        public static string F_C_Report76 {
            get {
                return ResourceManager.GetString("F_C_Report76", resourceCulture);
            }
        }
        
        public static string F_C_Report77 {
            get {
                return ResourceManager.GetString("F_C_Report77", resourceCulture);
            }
        }
        
        public static string F_C_Report8 {
            get {
                return ResourceManager.GetString("F_C_Report8", resourceCulture);
            }
        }
        
        public static string F_C_Report9 {
            get {
                return ResourceManager.GetString("F_C_Report9", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_C_Tiratori_team stands alone in this listing.
        /// </summary>
        public static string F_C_Tiratori_team {
            get {
                return ResourceManager.GetString("F_C_Tiratori_team", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_Chip_select, select1 and select2 are three keys; the unnumbered one is not a default
        /// for the others.
        /// </summary>
        public static string F_Chip_select {
            get {
                return ResourceManager.GetString("F_Chip_select", resourceCulture);
            }
        }
        
        public static string F_Chip_select1 {
            get {
                return ResourceManager.GetString("F_Chip_select1", resourceCulture);
            }
        }
        
        public static string F_Chip_select2 {
            get {
                return ResourceManager.GetString("F_Chip_select2", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_Catqua_load1 to load8 form an unbroken run.
        /// </summary>
        public static string F_G_Catqua_load1 {
            get {
                return ResourceManager.GetString("F_G_Catqua_load1", resourceCulture);
            }
        }
        
        public static string F_G_Catqua_load2 {
            get {
                return ResourceManager.GetString("F_G_Catqua_load2", resourceCulture);
            }
        }
        
        public static string F_G_Catqua_load3 {
            get {
                return ResourceManager.GetString("F_G_Catqua_load3", resourceCulture);
            }
        }
        
        public static string F_G_Catqua_load4 {
            get {
                return ResourceManager.GetString("F_G_Catqua_load4", resourceCulture);
            }
        }
        
        public static string F_G_Catqua_load5 {
            get {
                return ResourceManager.GetString("F_G_Catqua_load5", resourceCulture);
            }
        }
        
        public static string F_G_Catqua_load6 {
            get {
                return ResourceManager.GetString("F_G_Catqua_load6", resourceCulture);
            }
        }
        
        public static string F_G_Catqua_load7 {
            get {
                return ResourceManager.GetString("F_G_Catqua_load7", resourceCulture);
            }
        }
        
        public static string F_G_Catqua_load8 {
            get {
                return ResourceManager.GetString("F_G_Catqua_load8", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_Class_load1 to load16 are all present, listed in text order, followed by
        /// F_G_Class_msg1 to msg3.
        /// </summary>
        public static string F_G_Class_load1 {
            get {
                return ResourceManager.GetString("F_G_Class_load1", resourceCulture);
            }
        }
        
        public static string F_G_Class_load10 {
            get {
                return ResourceManager.GetString("F_G_Class_load10", resourceCulture);
            }
        }
        
        public static string F_G_Class_load11 {
            get {
                return ResourceManager.GetString("F_G_Class_load11", resourceCulture);
            }
        }
        
        public static string F_G_Class_load12 {
            get {
                return ResourceManager.GetString("F_G_Class_load12", resourceCulture);
            }
        }
        
        public static string F_G_Class_load13 {
            get {
                return ResourceManager.GetString("F_G_Class_load13", resourceCulture);
            }
        }
        
        public static string F_G_Class_load14 {
            get {
                return ResourceManager.GetString("F_G_Class_load14", resourceCulture);
            }
        }
        
        public static string F_G_Class_load15 {
            get {
                return ResourceManager.GetString("F_G_Class_load15", resourceCulture);
            }
        }
        
        public static string F_G_Class_load16 {
            get {
                return ResourceManager.GetString("F_G_Class_load16", resourceCulture);
            }
        }
        
        public static string F_G_Class_load2 {
            get {
                return ResourceManager.GetString("F_G_Class_load2", resourceCulture);
            }
        }
        
        public static string F_G_Class_load3 {
            get {
                return ResourceManager.GetString("F_G_Class_load3", resourceCulture);
            }
        }
        
        public static string F_G_Class_load4 {
            get {
                return ResourceManager.GetString("F_G_Class_load4", resourceCulture);
            }
        }
        
        public static string F_G_Class_load5 {
            get {
                return ResourceManager.GetString("F_G_Class_load5", resourceCulture);
            }
        }
        
        public static string F_G_Class_load6 {
            get {
                return ResourceManager.GetString("F_G_Class_load6", resourceCulture);
            }
        }
        
        public static string F_G_Class_load7 {
            get {
                return ResourceManager.GetString("F_G_Class_load7", resourceCulture);
            }
        }
        
        public static string F_G_Class_load8 {
            get {
                return ResourceManager.GetString("F_G_Class_load8", resourceCulture);
            }
        }
        
        public static string F_G_Class_load9 {
            get {
                return ResourceManager.GetString("F_G_Class_load9", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_Class_msg1 to msg3 form an unbroken run.
        /// </summary>
        public static string F_G_Class_msg1 {
            get {
                return ResourceManager.GetString("F_G_Class_msg1", resourceCulture);
            }
        }
        
        public static string F_G_Class_msg2 {
            get {
                return ResourceManager.GetString("F_G_Class_msg2", resourceCulture);
            }
        }
        
        public static string F_G_Class_msg3 {
            get {
                return ResourceManager.GetString("F_G_Class_msg3", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_datastatini_msg1 is the only key with this prefix.
        /// </summary>
        public static string F_G_datastatini_msg1 {
            get {
                return ResourceManager.GetString("F_G_datastatini_msg1", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_email_load1 to load6 and then F_G_email_msg1 to msg4 are all present.
        /// </summary>
        public static string F_G_email_load1 {
            get {
                return ResourceManager.GetString("F_G_email_load1", resourceCulture);
            }
        }
        
        public static string F_G_email_load2 {
            get {
                return ResourceManager.GetString("F_G_email_load2", resourceCulture);
            }
        }
        
        public static string F_G_email_load3 {
            get {
                return ResourceManager.GetString("F_G_email_load3", resourceCulture);
            }
        }
        
        public static string F_G_email_load4 {
            get {
                return ResourceManager.GetString("F_G_email_load4", resourceCulture);
            }
        }
        
        public static string F_G_email_load5 {
            get {
                return ResourceManager.GetString("F_G_email_load5", resourceCulture);
            }
        }
        
        public static string F_G_email_load6 {
            get {
                return ResourceManager.GetString("F_G_email_load6", resourceCulture);
            }
        }
        
        public static string F_G_email_msg1 {
            get {
                return ResourceManager.GetString("F_G_email_msg1", resourceCulture);
            }
        }
        
        public static string F_G_email_msg2 {
            get {
                return ResourceManager.GetString("F_G_email_msg2", resourceCulture);
            }
        }
        
        public static string F_G_email_msg3 {
            get {
                return ResourceManager.GetString("F_G_email_msg3", resourceCulture);
            }
        }
        
        public static string F_G_email_msg4 {
            get {
                return ResourceManager.GetString("F_G_email_msg4", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_Eval_load1 to load20 are all present, listed in text order.
        /// </summary>
        public static string F_G_Eval_load1 {
            get {
                return ResourceManager.GetString("F_G_Eval_load1", resourceCulture);
            }
        }
        
        public static string F_G_Eval_load10 {
            get {
                return ResourceManager.GetString("F_G_Eval_load10", resourceCulture);
            }
        }
        
        public static string F_G_Eval_load11 {
            get {
                return ResourceManager.GetString("F_G_Eval_load11", resourceCulture);
            }
        }
        
        public static string F_G_Eval_load12 {
            get {
                return ResourceManager.GetString("F_G_Eval_load12", resourceCulture);
            }
        }
        
        public static string F_G_Eval_load13 {
            get {
                return ResourceManager.GetString("F_G_Eval_load13", resourceCulture);
            }
        }
        
        public static string F_G_Eval_load14 {
            get {
                return ResourceManager.GetString("F_G_Eval_load14", resourceCulture);
            }
        }
        
        public static string F_G_Eval_load15 {
            get {
                return ResourceManager.GetString("F_G_Eval_load15", resourceCulture);
            }
        }
        
        public static string F_G_Eval_load16 {
            get {
                return ResourceManager.GetString("F_G_Eval_load16", resourceCulture);
            }
        }
        
        public static string F_G_Eval_load17 {
            get {
                return ResourceManager.GetString("F_G_Eval_load17", resourceCulture);
            }
        }
        
        public static string F_G_Eval_load18 {
            get {
                return ResourceManager.GetString("F_G_Eval_load18", resourceCulture);
            }
        }
        
        public static string F_G_Eval_load19 {
            get {
                return ResourceManager.GetString("F_G_Eval_load19", resourceCulture);
            }
        }
        
        public static string F_G_Eval_load2 {
            get {
                return ResourceManager.GetString("F_G_Eval_load2", resourceCulture);
            }
        }
        
        public static string F_G_Eval_load20 {
            get {
                return ResourceManager.GetString("F_G_Eval_load20", resourceCulture);
            }
        }
        
        public static string F_G_Eval_load3 {
            get {
                return ResourceManager.GetString("F_G_Eval_load3", resourceCulture);
            }
        }
        
        public static string F_G_Eval_load4 {
            get {
                return ResourceManager.GetString("F_G_Eval_load4", resourceCulture);
            }
        }
        
        public static string F_G_Eval_load5 {
            get {
                return ResourceManager.GetString("F_G_Eval_load5", resourceCulture);
            }
        }
        
        public static string F_G_Eval_load6 {
            get {
                return ResourceManager.GetString("F_G_Eval_load6", resourceCulture);
            }
        }
        
        public static string F_G_Eval_load7 {
            get {
                return ResourceManager.GetString("F_G_Eval_load7", resourceCulture);
            }
        }
        
        public static string F_G_Eval_load8 {
            get {
                return ResourceManager.GetString("F_G_Eval_load8", resourceCulture);
            }
        }
        
        public static string F_G_Eval_load9 {
            get {
                return ResourceManager.GetString("F_G_Eval_load9", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_Eval_msg1 to msg7 form an unbroken run.
        /// </summary>
        public static string F_G_Eval_msg1 {
            get {
                return ResourceManager.GetString("F_G_Eval_msg1", resourceCulture);
            }
        }
        
        public static string F_G_Eval_msg2 {
            get {
                return ResourceManager.GetString("F_G_Eval_msg2", resourceCulture);
            }
        }
        
        public static string F_G_Eval_msg3 {
            get {
                return ResourceManager.GetString("F_G_Eval_msg3", resourceCulture);
            }
        }
        
        public static string F_G_Eval_msg4 {
            get {
                return ResourceManager.GetString("F_G_Eval_msg4", resourceCulture);
            }
        }
        
        public static string F_G_Eval_msg5 {
            get {
                return ResourceManager.GetString("F_G_Eval_msg5", resourceCulture);
            }
        }
        
        public static string F_G_Eval_msg6 {
            get {
                return ResourceManager.GetString("F_G_Eval_msg6", resourceCulture);
            }
        }
        
        public static string F_G_Eval_msg7 {
            get {
                return ResourceManager.GetString("F_G_Eval_msg7", resourceCulture);
            }
        }
        
        /// <summary>
        /// The F_G_FormaSquadre_load keys cover 1 to 10 and 12 to 21, with no load11; a lookup of
        /// load11 through ResourceManager.GetString returns null.
        /// </summary>
        public static string F_G_FormaSquadre_load1 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load1", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_load10 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load10", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_FormaSquadre_load12 follows load10 directly because there is no load11 key.
        /// </summary>
        public static string F_G_FormaSquadre_load12 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load12", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_load13 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load13", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_load14 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load14", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_load15 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load15", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_load16 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load16", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_load17 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load17", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_load18 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load18", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_load19 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load19", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_load2 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load2", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_load20 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load20", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_load21 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load21", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_load3 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load3", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_load4 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load4", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_load5 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load5", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_load6 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load6", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_load7 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load7", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_load8 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load8", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_load9 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_load9", resourceCulture);
            }
        }
        
        /// <summary>
        /// The F_G_FormaSquadre_msg keys cover 1 to 5 and 7 to 32, with no msg6.
        /// </summary>
        public static string F_G_FormaSquadre_msg1 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg1", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg10 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg10", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg11 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg11", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg12 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg12", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg13 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg13", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg14 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg14", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg15 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg15", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg16 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg16", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg17 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg17", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg18 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg18", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg19 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg19", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg2 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg2", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg20 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg20", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg21 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg21", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg22 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg22", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg23 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg23", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg24 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg24", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg25 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg25", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg26 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg26", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg27 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg27", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg28 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg28", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg29 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg29", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg3 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg3", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg30 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg30", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg31 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg31", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg32 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg32", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg4 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg4", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_FormaSquadre_msg5 is followed by msg7; msg6 is not a key in this class.
        /// </summary>
        public static string F_G_FormaSquadre_msg5 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg5", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg7 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg7", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg8 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg8", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_msg9 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_msg9", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_FormaSquadre_rot1 and rot2 are a separate pair after the msg run.
        /// </summary>
        public static string F_G_FormaSquadre_rot1 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_rot1", resourceCulture);
            }
        }
        
        public static string F_G_FormaSquadre_rot2 {
            get {
                return ResourceManager.GetString("F_G_FormaSquadre_rot2", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_Gare_Class_load1 to load16 are all present, listed in text order.
        /// </summary>
        public static string F_G_Gare_Class_load1 {
            get {
                return ResourceManager.GetString("F_G_Gare_Class_load1", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Class_load10 {
            get {
                return ResourceManager.GetString("F_G_Gare_Class_load10", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Class_load11 {
            get {
                return ResourceManager.GetString("F_G_Gare_Class_load11", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Class_load12 {
            get {
                return ResourceManager.GetString("F_G_Gare_Class_load12", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Class_load13 {
            get {
                return ResourceManager.GetString("F_G_Gare_Class_load13", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Class_load14 {
            get {
                return ResourceManager.GetString("F_G_Gare_Class_load14", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Class_load15 {
            get {
                return ResourceManager.GetString("F_G_Gare_Class_load15", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Class_load16 {
            get {
                return ResourceManager.GetString("F_G_Gare_Class_load16", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Class_load2 {
            get {
                return ResourceManager.GetString("F_G_Gare_Class_load2", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Class_load3 {
            get {
                return ResourceManager.GetString("F_G_Gare_Class_load3", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Class_load4 {
            get {
                return ResourceManager.GetString("F_G_Gare_Class_load4", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Class_load5 {
            get {
                return ResourceManager.GetString("F_G_Gare_Class_load5", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Class_load6 {
            get {
                return ResourceManager.GetString("F_G_Gare_Class_load6", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Class_load7 {
            get {
                return ResourceManager.GetString("F_G_Gare_Class_load7", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Class_load8 {
            get {
                return ResourceManager.GetString("F_G_Gare_Class_load8", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Class_load9 {
            get {
                return ResourceManager.GetString("F_G_Gare_Class_load9", resourceCulture);
            }
        }
        
        /// <summary>
        /// Only F_G_Gare_Class_msg1 and msg3 exist; msg2 is not a key here.
        /// </summary>
        public static string F_G_Gare_Class_msg1 {
            get {
                return ResourceManager.GetString("F_G_Gare_Class_msg1", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Class_msg3 {
            get {
                return ResourceManager.GetString("F_G_Gare_Class_msg3", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_Gare_Eco_load1 and F_G_Gare_Eco_msg1 are the only keys with this prefix.
        /// </summary>
        public static string F_G_Gare_Eco_load1 {
            get {
                return ResourceManager.GetString("F_G_Gare_Eco_load1", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Eco_msg1 {
            get {
                return ResourceManager.GetString("F_G_Gare_Eco_msg1", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_Gare_load1 to load31 are all present, listed in text order.
        /// </summary>
        public static string F_G_Gare_load1 {
            get {
                return ResourceManager.GetString("F_G_Gare_load1", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load10 {
            get {
                return ResourceManager.GetString("F_G_Gare_load10", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load11 {
            get {
                return ResourceManager.GetString("F_G_Gare_load11", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load12 {
            get {
                return ResourceManager.GetString("F_G_Gare_load12", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load13 {
            get {
                return ResourceManager.GetString("F_G_Gare_load13", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load14 {
            get {
                return ResourceManager.GetString("F_G_Gare_load14", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load15 {
            get {
                return ResourceManager.GetString("F_G_Gare_load15", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load16 {
            get {
                return ResourceManager.GetString("F_G_Gare_load16", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load17 {
            get {
                return ResourceManager.GetString("F_G_Gare_load17", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load18 {
            get {
                return ResourceManager.GetString("F_G_Gare_load18", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load19 {
            get {
                return ResourceManager.GetString("F_G_Gare_load19", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load2 {
            get {
                return ResourceManager.GetString("F_G_Gare_load2", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load20 {
            get {
                return ResourceManager.GetString("F_G_Gare_load20", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load21 {
            get {
                return ResourceManager.GetString("F_G_Gare_load21", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load22 {
            get {
                return ResourceManager.GetString("F_G_Gare_load22", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load23 {
            get {
                return ResourceManager.GetString("F_G_Gare_load23", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load24 {
            get {
                return ResourceManager.GetString("F_G_Gare_load24", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load25 {
            get {
                return ResourceManager.GetString("F_G_Gare_load25", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load26 {
            get {
                return ResourceManager.GetString("F_G_Gare_load26", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load27 {
            get {
                return ResourceManager.GetString("F_G_Gare_load27", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load28 {
            get {
                return ResourceManager.GetString("F_G_Gare_load28", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load29 {
            get {
                return ResourceManager.GetString("F_G_Gare_load29", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load3 {
            get {
                return ResourceManager.GetString("F_G_Gare_load3", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load30 {
            get {
                return ResourceManager.GetString("F_G_Gare_load30", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load31 {
            get {
                return ResourceManager.GetString("F_G_Gare_load31", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load4 {
            get {
                return ResourceManager.GetString("F_G_Gare_load4", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load5 {
            get {
                return ResourceManager.GetString("F_G_Gare_load5", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load6 {
            get {
                return ResourceManager.GetString("F_G_Gare_load6", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load7 {
            get {
                return ResourceManager.GetString("F_G_Gare_load7", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load8 {
            get {
                return ResourceManager.GetString("F_G_Gare_load8", resourceCulture);
            }
        }
        
        public static string F_G_Gare_load9 {
            get {
                return ResourceManager.GetString("F_G_Gare_load9", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_Gare_msg1 to msg9 form an unbroken run.
        /// </summary>
        public static string F_G_Gare_msg1 {
            get {
                return ResourceManager.GetString("F_G_Gare_msg1", resourceCulture);
            }
        }
        
        public static string F_G_Gare_msg2 {
            get {
                return ResourceManager.GetString("F_G_Gare_msg2", resourceCulture);
            }
        }
        
        public static string F_G_Gare_msg3 {
            get {
                return ResourceManager.GetString("F_G_Gare_msg3", resourceCulture);
            }
        }
        
        public static string F_G_Gare_msg4 {
            get {
                return ResourceManager.GetString("F_G_Gare_msg4", resourceCulture);
            }
        }
        
        public static string F_G_Gare_msg5 {
            get {
                return ResourceManager.GetString("F_G_Gare_msg5", resourceCulture);
            }
        }
        
        public static string F_G_Gare_msg6 {
            get {
                return ResourceManager.GetString("F_G_Gare_msg6", resourceCulture);
            }
        }
        
        public static string F_G_Gare_msg7 {
            get {
                return ResourceManager.GetString("F_G_Gare_msg7", resourceCulture);
            }
        }
        
        public static string F_G_Gare_msg8 {
            get {
                return ResourceManager.GetString("F_G_Gare_msg8", resourceCulture);
            }
        }
        
        public static string F_G_Gare_msg9 {
            get {
                return ResourceManager.GetString("F_G_Gare_msg9", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_Gare_Ranges_load1 to load3 and F_G_Gare_Ranges_msg1 to msg4 are all present.
        /// </summary>
        public static string F_G_Gare_Ranges_load1 {
            get {
                return ResourceManager.GetString("F_G_Gare_Ranges_load1", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Ranges_load2 {
            get {
                return ResourceManager.GetString("F_G_Gare_Ranges_load2", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Ranges_load3 {
            get {
                return ResourceManager.GetString("F_G_Gare_Ranges_load3", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Ranges_msg1 {
            get {
                return ResourceManager.GetString("F_G_Gare_Ranges_msg1", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Ranges_msg2 {
            get {
                return ResourceManager.GetString("F_G_Gare_Ranges_msg2", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Ranges_msg3 {
            get {
                return ResourceManager.GetString("F_G_Gare_Ranges_msg3", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Ranges_msg4 {
            get {
                return ResourceManager.GetString("F_G_Gare_Ranges_msg4", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_Gare_Team_load1 and load2 are followed by F_G_Gare_Team_msg1 to msg8, all present.
        /// </summary>
        public static string F_G_Gare_Team_load1 {
            get {
                return ResourceManager.GetString("F_G_Gare_Team_load1", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Team_load2 {
            get {
                return ResourceManager.GetString("F_G_Gare_Team_load2", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Team_msg1 {
            get {
                return ResourceManager.GetString("F_G_Gare_Team_msg1", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Team_msg2 {
            get {
                return ResourceManager.GetString("F_G_Gare_Team_msg2", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Team_msg3 {
            get {
                return ResourceManager.GetString("F_G_Gare_Team_msg3", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Team_msg4 {
            get {
                return ResourceManager.GetString("F_G_Gare_Team_msg4", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Team_msg5 {
            get {
                return ResourceManager.GetString("F_G_Gare_Team_msg5", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Team_msg6 {
            get {
                return ResourceManager.GetString("F_G_Gare_Team_msg6", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Team_msg7 {
            get {
                return ResourceManager.GetString("F_G_Gare_Team_msg7", resourceCulture);
            }
        }
        
        public static string F_G_Gare_Team_msg8 {
            get {
                return ResourceManager.GetString("F_G_Gare_Team_msg8", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_Missing_msg1 is the only key with this prefix.
        /// </summary>
        public static string F_G_Missing_msg1 {
            get {
                return ResourceManager.GetString("F_G_Missing_msg1", resourceCulture);
            }
        }
        
        /// <summary>
        /// This key sorts before the F_G_odt_load run because "c" comes before "l"; it is not part
        /// of that run.
        /// </summary>
        public static string F_G_odt_compak13_1 {
            get {
                return ResourceManager.GetString("F_G_odt_compak13_1", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_odt_load1 to load13 are all present, listed in text order.
        /// </summary>
        public static string F_G_odt_load1 {
            get {
                return ResourceManager.GetString("F_G_odt_load1", resourceCulture);
            }
        }
        
        public static string F_G_odt_load10 {
            get {
                return ResourceManager.GetString("F_G_odt_load10", resourceCulture);
            }
        }
        
        public static string F_G_odt_load11 {
            get {
                return ResourceManager.GetString("F_G_odt_load11", resourceCulture);
            }
        }
        
        public static string F_G_odt_load12 {
            get {
                return ResourceManager.GetString("F_G_odt_load12", resourceCulture);
            }
        }
        
        public static string F_G_odt_load13 {
            get {
                return ResourceManager.GetString("F_G_odt_load13", resourceCulture);
            }
        }
        
        public static string F_G_odt_load2 {
            get {
                return ResourceManager.GetString("F_G_odt_load2", resourceCulture);
            }
        }
        
        public static string F_G_odt_load3 {
            get {
                return ResourceManager.GetString("F_G_odt_load3", resourceCulture);
            }
        }
        
        public static string F_G_odt_load4 {
            get {
                return ResourceManager.GetString("F_G_odt_load4", resourceCulture);
            }
        }
        
        public static string F_G_odt_load5 {
            get {
                return ResourceManager.GetString("F_G_odt_load5", resourceCulture);
            }
        }
        
        public static string F_G_odt_load6 {
            get {
                return ResourceManager.GetString("F_G_odt_load6", resourceCulture);
            }
        }
        
        public static string F_G_odt_load7 {
            get {
                return ResourceManager.GetString("F_G_odt_load7", resourceCulture);
            }
        }
        
        public static string F_G_odt_load8 {
            get {
                return ResourceManager.GetString("F_G_odt_load8", resourceCulture);
            }
        }
        
        public static string F_G_odt_load9 {
            get {
                return ResourceManager.GetString("F_G_odt_load9", resourceCulture);
            }
        }
        
        /// <summary>
        /// The F_G_odt_msg keys are 1, 2, 4 and 5; msg3 is not a key in this class.
        /// </summary>
        public static string F_G_odt_msg1 {
            get {
                return ResourceManager.GetString("F_G_odt_msg1", resourceCulture);
            }
        }
        
        public static string F_G_odt_msg2 {
            get {
                return ResourceManager.GetString("F_G_odt_msg2", resourceCulture);
            }
        }
        
        public static string F_G_odt_msg4 {
            get {
                return ResourceManager.GetString("F_G_odt_msg4", resourceCulture);
            }
        }
        
        public static string F_G_odt_msg5 {
            get {
                return ResourceManager.GetString("F_G_odt_msg5", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_parata_load1 to load7 and F_G_parata_msg1 to msg6 are all present.
        /// </summary>
        public static string F_G_parata_load1 {
            get {
                return ResourceManager.GetString("F_G_parata_load1", resourceCulture);
            }
        }
        
        public static string F_G_parata_load2 {
            get {
                return ResourceManager.GetString("F_G_parata_load2", resourceCulture);
            }
        }
        
        public static string F_G_parata_load3 {
            get {
                return ResourceManager.GetString("F_G_parata_load3", resourceCulture);
            }
        }
        
        public static string F_G_parata_load4 {
            get {
                return ResourceManager.GetString("F_G_parata_load4", resourceCulture);
            }
        }
        
        public static string F_G_parata_load5 {
            get {
                return ResourceManager.GetString("F_G_parata_load5", resourceCulture);
            }
        }
        
        public static string F_G_parata_load6 {
            get {
                return ResourceManager.GetString("F_G_parata_load6", resourceCulture);
            }
        }
        
        public static string F_G_parata_load7 {
            get {
                return ResourceManager.GetString("F_G_parata_load7", resourceCulture);
            }
        }
        
        public static string F_G_parata_msg1 {
            get {
                return ResourceManager.GetString("F_G_parata_msg1", resourceCulture);
            }
        }
        
        public static string F_G_parata_msg2 {
            get {
                return ResourceManager.GetString("F_G_parata_msg2", resourceCulture);
            }
        }
        
        public static string F_G_parata_msg3 {
            get {
                return ResourceManager.GetString("F_G_parata_msg3", resourceCulture);
            }
        }
        
        public static string F_G_parata_msg4 {
            get {
                return ResourceManager.GetString("F_G_parata_msg4", resourceCulture);
            }
        }
        
        public static string F_G_parata_msg5 {
            get {
                return ResourceManager.GetString("F_G_parata_msg5", resourceCulture);
            }
        }
        
        public static string F_G_parata_msg6 {
            get {
                return ResourceManager.GetString("F_G_parata_msg6", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_ProgDate_load1 to load5 and F_G_ProgDate_msg1 are all present.
        /// </summary>
        public static string F_G_ProgDate_load1 {
            get {
                return ResourceManager.GetString("F_G_ProgDate_load1", resourceCulture);
            }
        }
        
        public static string F_G_ProgDate_load2 {
            get {
                return ResourceManager.GetString("F_G_ProgDate_load2", resourceCulture);
            }
        }
        
        public static string F_G_ProgDate_load3 {
            get {
                return ResourceManager.GetString("F_G_ProgDate_load3", resourceCulture);
            }
        }
        
        public static string F_G_ProgDate_load4 {
            get {
                return ResourceManager.GetString("F_G_ProgDate_load4", resourceCulture);
            }
        }
        
        public static string F_G_ProgDate_load5 {
            get {
                return ResourceManager.GetString("F_G_ProgDate_load5", resourceCulture);
            }
        }
        
        public static string F_G_ProgDate_msg1 {
            get {
                return ResourceManager.GetString("F_G_ProgDate_msg1", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_Risultati_load1 to load9 and F_G_Risultati_msg1 are all present.
        /// </summary>
        public static string F_G_Risultati_load1 {
            get {
                return ResourceManager.GetString("F_G_Risultati_load1", resourceCulture);
            }
        }
        
        public static string F_G_Risultati_load2 {
            get {
                return ResourceManager.GetString("F_G_Risultati_load2", resourceCulture);
            }
        }
        
        public static string F_G_Risultati_load3 {
            get {
                return ResourceManager.GetString("F_G_Risultati_load3", resourceCulture);
            }
        }
        
        public static string F_G_Risultati_load4 {
            get {
                return ResourceManager.GetString("F_G_Risultati_load4", resourceCulture);
            }
        }
        
        public static string F_G_Risultati_load5 {
            get {
                return ResourceManager.GetString("F_G_Risultati_load5", resourceCulture);
            }
        }
        
        public static string F_G_Risultati_load6 {
            get {
                return ResourceManager.GetString("F_G_Risultati_load6", resourceCulture);
            }
        }
        
        public static string F_G_Risultati_load7 {
            get {
                return ResourceManager.GetString("F_G_Risultati_load7", resourceCulture);
            }
        }
        
        public static string F_G_Risultati_load8 {
            get {
                return ResourceManager.GetString("F_G_Risultati_load8", resourceCulture);
            }
        }
        
        public static string F_G_Risultati_load9 {
            get {
                return ResourceManager.GetString("F_G_Risultati_load9", resourceCulture);
            }
        }
        
        public static string F_G_Risultati_msg1 {
            get {
                return ResourceManager.GetString("F_G_Risultati_msg1", resourceCulture);
            }
        }
        
        /// <summary>
        /// The F_G_TiratDB keys are load2, load3, load4f, load5, load6 and load7; there is no load1
        /// and no plain load4, so a key built as load4 would not match load4f.
        /// </summary>
        public static string F_G_TiratDB_load2 {
            get {
                return ResourceManager.GetString("F_G_TiratDB_load2", resourceCulture);
            }
        }
        
        public static string F_G_TiratDB_load3 {
            get {
                return ResourceManager.GetString("F_G_TiratDB_load3", resourceCulture);
            }
        }
        
        /// <summary>
        /// The trailing f is part of the key; GetString needs the full name exactly as written.
        /// </summary>
        public static string F_G_TiratDB_load4f {
            get {
                return ResourceManager.GetString("F_G_TiratDB_load4f", resourceCulture);
            }
        }
        
        public static string F_G_TiratDB_load5 {
            get {
                return ResourceManager.GetString("F_G_TiratDB_load5", resourceCulture);
            }
        }
        
        public static string F_G_TiratDB_load6 {
            get {
                return ResourceManager.GetString("F_G_TiratDB_load6", resourceCulture);
            }
        }
        
        public static string F_G_TiratDB_load7 {
            get {
                return ResourceManager.GetString("F_G_TiratDB_load7", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_Tiratori_load1 to load28 are all present, listed in text order.
        /// </summary>
        public static string F_G_Tiratori_load1 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load1", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load10 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load10", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load11 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load11", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load12 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load12", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load13 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load13", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load14 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load14", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load15 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load15", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load16 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load16", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load17 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load17", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load18 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load18", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load19 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load19", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load2 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load2", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load20 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load20", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load21 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load21", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load22 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load22", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load23 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load23", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load24 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load24", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load25 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load25", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load26 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load26", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load27 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load27", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load28 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load28", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load3 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load3", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load4 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load4", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load5 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load5", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load6 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load6", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load7 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load7", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load8 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load8", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_load9 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_load9", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_G_Tiratori_msg1 to msg20 are all present, listed in text order.
        /// </summary>
        public static string F_G_Tiratori_msg1 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg1", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_msg10 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg10", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_msg11 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg11", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_msg12 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg12", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_msg13 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg13", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_msg14 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg14", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_msg15 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg15", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_msg16 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg16", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_msg17 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg17", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_msg18 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg18", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_msg19 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg19", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_msg2 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg2", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_msg20 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg20", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_msg3 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg3", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_msg4 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg4", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_msg5 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg5", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_msg6 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg6", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_msg7 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg7", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_msg8 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg8", resourceCulture);
            }
        }
        
        public static string F_G_Tiratori_msg9 {
            get {
                return ResourceManager.GetString("F_G_Tiratori_msg9", resourceCulture);
            }
        }
        
        /// <summary>
        /// Four F_Report_ keys; F_Report_vert and F_Report_vert_orizz are separate, and the longer
        /// one does not fall back to the shorter.
        /// </summary>
        public static string F_Report_nota {
            get {
                return ResourceManager.GetString("F_Report_nota", resourceCulture);
            }
        }
        
        public static string F_Report_oriz {
            get {
                return ResourceManager.GetString("F_Report_oriz", resourceCulture);
            }
        }
        
        public static string F_Report_vert {
            get {
                return ResourceManager.GetString("F_Report_vert", resourceCulture);
            }
        }
        
        public static string F_Report_vert_orizz {
            get {
                return ResourceManager.GetString("F_Report_vert_orizz", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_Setup_8caratteri sorts before the F_Setup_load run because the digit 8 compares before
        /// the letter l.
        /// </summary>
        public static string F_Setup_8caratteri {
            get {
                return ResourceManager.GetString("F_Setup_8caratteri", resourceCulture);
            }
        }
        
        /// <summary>
        /// The F_Setup_load keys cover 1, 2, 4 to 33, 35 and 39 to 51, plus load13a and load300;
        /// numbers 3, 34 and 36 to 38 have no key here.
        /// </summary>
        public static string F_Setup_load1 {
            get {
                return ResourceManager.GetString("F_Setup_load1", resourceCulture);
            }
        }
        
        public static string F_Setup_load10 {
            get {
                return ResourceManager.GetString("F_Setup_load10", resourceCulture);
            }
        }
        
        public static string F_Setup_load11 {
            get {
                return ResourceManager.GetString("F_Setup_load11", resourceCulture);
            }
        }
        
        public static string F_Setup_load12 {
            get {
                return ResourceManager.GetString("F_Setup_load12", resourceCulture);
            }
        }
        
        public static string F_Setup_load13 {
            get {
                return ResourceManager.GetString("F_Setup_load13", resourceCulture);
            }
        }
        
        /// <summary>
        /// The letter suffix makes load13a a separate key; it is neither load13 nor a variant that
        /// GetString would match from it.
        /// </summary>
        public static string F_Setup_load13a {
            get {
                return ResourceManager.GetString("F_Setup_load13a", resourceCulture);
            }
        }
        
        public static string F_Setup_load14 {
            get {
                return ResourceManager.GetString("F_Setup_load14", resourceCulture);
            }
        }
        
        public static string F_Setup_load15 {
            get {
                return ResourceManager.GetString("F_Setup_load15", resourceCulture);
            }
        }
        
        public static string F_Setup_load16 {
            get {
                return ResourceManager.GetString("F_Setup_load16", resourceCulture);
            }
        }
        
        public static string F_Setup_load17 {
            get {
                return ResourceManager.GetString("F_Setup_load17", resourceCulture);
            }
        }
        
        public static string F_Setup_load18 {
            get {
                return ResourceManager.GetString("F_Setup_load18", resourceCulture);
            }
        }
        
        public static string F_Setup_load19 {
            get {
                return ResourceManager.GetString("F_Setup_load19", resourceCulture);
            }
        }
        
        public static string F_Setup_load2 {
            get {
                return ResourceManager.GetString("F_Setup_load2", resourceCulture);
            }
        }
        
        public static string F_Setup_load20 {
            get {
                return ResourceManager.GetString("F_Setup_load20", resourceCulture);
            }
        }
        
        public static string F_Setup_load21 {
            get {
                return ResourceManager.GetString("F_Setup_load21", resourceCulture);
            }
        }
        
        public static string F_Setup_load22 {
            get {
                return ResourceManager.GetString("F_Setup_load22", resourceCulture);
            }
        }
        
        public static string F_Setup_load23 {
            get {
                return ResourceManager.GetString("F_Setup_load23", resourceCulture);
            }
        }
        
        public static string F_Setup_load24 {
            get {
                return ResourceManager.GetString("F_Setup_load24", resourceCulture);
            }
        }
        
        public static string F_Setup_load25 {
            get {
                return ResourceManager.GetString("F_Setup_load25", resourceCulture);
            }
        }
        
        public static string F_Setup_load26 {
            get {
                return ResourceManager.GetString("F_Setup_load26", resourceCulture);
            }
        }
        
        public static string F_Setup_load27 {
            get {
                return ResourceManager.GetString("F_Setup_load27", resourceCulture);
            }
        }
        
        public static string F_Setup_load28 {
            get {
                return ResourceManager.GetString("F_Setup_load28", resourceCulture);
            }
        }
        
        public static string F_Setup_load29 {
            get {
                return ResourceManager.GetString("F_Setup_load29", resourceCulture);
            }
        }
        
        public static string F_Setup_load30 {
            get {
                return ResourceManager.GetString("F_Setup_load30", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_Setup_load300 sits between load30 and load31 because of text ordering; it is a
        /// standalone key, not part of the numbered run.
        /// </summary>
        public static string F_Setup_load300 {
            get {
                return ResourceManager.GetString("F_Setup_load300", resourceCulture);
            }
        }
        
        public static string F_Setup_load31 {
            get {
                return ResourceManager.GetString("F_Setup_load31", resourceCulture);
            }
        }
        
        public static string F_Setup_load32 {
            get {
                return ResourceManager.GetString("F_Setup_load32", resourceCulture);
            }
        }
        
        public static string F_Setup_load33 {
            get {
                return ResourceManager.GetString("F_Setup_load33", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_Setup_load35 is followed by load39 in text order; the keys for 34 and 36 to 38 do not
        /// exist in this class.
        /// </summary>
        public static string F_Setup_load35 {
            get {
                return ResourceManager.GetString("F_Setup_load35", resourceCulture);
            }
        }
        
        public static string F_Setup_load39 {
            get {
                return ResourceManager.GetString("F_Setup_load39", resourceCulture);
            }
        }
        
        public static string F_Setup_load4 {
            get {
                return ResourceManager.GetString("F_Setup_load4", resourceCulture);
            }
        }
        
        public static string F_Setup_load40 {
            get {
                return ResourceManager.GetString("F_Setup_load40", resourceCulture);
            }
        }
        
        public static string F_Setup_load41 {
            get {
                return ResourceManager.GetString("F_Setup_load41", resourceCulture);
            }
        }
        
        public static string F_Setup_load42 {
            get {
                return ResourceManager.GetString("F_Setup_load42", resourceCulture);
            }
        }
        
        public static string F_Setup_load43 {
            get {
                return ResourceManager.GetString("F_Setup_load43", resourceCulture);
            }
        }
        
        public static string F_Setup_load44 {
            get {
                return ResourceManager.GetString("F_Setup_load44", resourceCulture);
            }
        }
        
        public static string F_Setup_load45 {
            get {
                return ResourceManager.GetString("F_Setup_load45", resourceCulture);
            }
        }
        
        public static string F_Setup_load46 {
            get {
                return ResourceManager.GetString("F_Setup_load46", resourceCulture);
            }
        }
        
        public static string F_Setup_load47 {
            get {
                return ResourceManager.GetString("F_Setup_load47", resourceCulture);
            }
        }
        
        public static string F_Setup_load48 {
            get {
                return ResourceManager.GetString("F_Setup_load48", resourceCulture);
            }
        }
        
        public static string F_Setup_load49 {
            get {
                return ResourceManager.GetString("F_Setup_load49", resourceCulture);
            }
        }
        
        public static string F_Setup_load5 {
            get {
                return ResourceManager.GetString("F_Setup_load5", resourceCulture);
            }
        }
        
        public static string F_Setup_load50 {
            get {
                return ResourceManager.GetString("F_Setup_load50", resourceCulture);
            }
        }
        
        public static string F_Setup_load51 {
            get {
                return ResourceManager.GetString("F_Setup_load51", resourceCulture);
            }
        }
        
        public static string F_Setup_load6 {
            get {
                return ResourceManager.GetString("F_Setup_load6", resourceCulture);
            }
        }
        
        public static string F_Setup_load7 {
            get {
                return ResourceManager.GetString("F_Setup_load7", resourceCulture);
            }
        }
        
        public static string F_Setup_load8 {
            get {
                return ResourceManager.GetString("F_Setup_load8", resourceCulture);
            }
        }
        
        public static string F_Setup_load9 {
            get {
                return ResourceManager.GetString("F_Setup_load9", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_Setup_monitor_uwp_Label10 to Label14 form an unbroken run, and no lower numbers exist
        /// for this prefix.
        /// </summary>
        public static string F_Setup_monitor_uwp_Label10 {
            get {
                return ResourceManager.GetString("F_Setup_monitor_uwp_Label10", resourceCulture);
            }
        }
        
        public static string F_Setup_monitor_uwp_Label11 {
            get {
                return ResourceManager.GetString("F_Setup_monitor_uwp_Label11", resourceCulture);
            }
        }
        
        public static string F_Setup_monitor_uwp_Label12 {
            get {
                return ResourceManager.GetString("F_Setup_monitor_uwp_Label12", resourceCulture);
            }
        }
        
        public static string F_Setup_monitor_uwp_Label13 {
            get {
                return ResourceManager.GetString("F_Setup_monitor_uwp_Label13", resourceCulture);
            }
        }
        
        public static string F_Setup_monitor_uwp_Label14 {
            get {
                return ResourceManager.GetString("F_Setup_monitor_uwp_Label14", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_Setup_msg1 to msg3 form an unbroken run.
        /// </summary>
        public static string F_Setup_msg1 {
            get {
                return ResourceManager.GetString("F_Setup_msg1", resourceCulture);
            }
        }
        
        public static string F_Setup_msg2 {
            get {
                return ResourceManager.GetString("F_Setup_msg2", resourceCulture);
            }
        }
        
        public static string F_Setup_msg3 {
            get {
                return ResourceManager.GetString("F_Setup_msg3", resourceCulture);
            }
        }
        
        public static string F_Setup_system_use_bw_printer {
            get {
                return ResourceManager.GetString("F_Setup_system_use_bw_printer", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_Squadre_compatta sorts before F_Squadre13 in this listing; the two keys are unrelated.
        /// </summary>
        public static string F_Squadre_compatta {
            get {
                return ResourceManager.GetString("F_Squadre_compatta", resourceCulture);
            }
        }
        
        public static string F_Squadre13 {
            get {
                return ResourceManager.GetString("F_Squadre13", resourceCulture);
            }
        }
        
        /// <summary>
        /// F_Tabellone_load1 to load13 are all present, listed in text order, followed by
        /// F_Tabellone_msg1 and msg2.
        /// </summary>
        public static string F_Tabellone_load1 {
            get {
                return ResourceManager.GetString("F_Tabellone_load1", resourceCulture);
            }
        }
        
        public static string F_Tabellone_load10 {
            get {
                return ResourceManager.GetString("F_Tabellone_load10", resourceCulture);
            }
        }
        
        public static string F_Tabellone_load11 {
            get {
                return ResourceManager.GetString("F_Tabellone_load11", resourceCulture);
            }
        }
        
        public static string F_Tabellone_load12 {
            get {
                return ResourceManager.GetString("F_Tabellone_load12", resourceCulture);
            }
        }
        
        public static string F_Tabellone_load13 {
            get {
                return ResourceManager.GetString("F_Tabellone_load13", resourceCulture);
            }
        }
        
        public static string F_Tabellone_load2 {
            get {
                return ResourceManager.GetString("F_Tabellone_load2", resourceCulture);
            }
        }
        
        public static string F_Tabellone_load3 {
            get {
                return ResourceManager.GetString("F_Tabellone_load3", resourceCulture);
            }
        }
        
        public static string F_Tabellone_load4 {
            get {
                return ResourceManager.GetString("F_Tabellone_load4", resourceCulture);
            }
        }
        
        public static string F_Tabellone_load5 {
            get {
                return ResourceManager.GetString("F_Tabellone_load5", resourceCulture);
            }
        }
        
        public static string F_Tabellone_load6 {
            get {
                return ResourceManager.GetString("F_Tabellone_load6", resourceCulture);
            }
        }
        
        public static string F_Tabellone_load7 {
            get {
                return ResourceManager.GetString("F_Tabellone_load7", resourceCulture);
            }
        }
        
        public static string F_Tabellone_load8 {
            get {
                return ResourceManager.GetString("F_Tabellone_load8", resourceCulture);
            }
        }
        
        public static string F_Tabellone_load9 {
            get {
                return ResourceManager.GetString("F_Tabellone_load9", resourceCulture);
            }
        }
        
        public static string F_Tabellone_msg1 {
            get {
                return ResourceManager.GetString("F_Tabellone_msg1", resourceCulture);
            }
        }
        
        public static string F_Tabellone_msg2 {
            get {
                return ResourceManager.GetString("F_Tabellone_msg2", resourceCulture);
            }
        }
        
        /// <summary>
        /// fiforeset, File_csv and Fino_next_start sit together because sorting ignores case,
        /// although their spellings differ in case.
        /// </summary>
        public static string fiforeset {
            get {
                return ResourceManager.GetString("fiforeset", resourceCulture);
            }
        }
        
        public static string File_csv {
            get {
                return ResourceManager.GetString("File_csv", resourceCulture);
            }
        }
        
        public static string Fino_next_start {
            get {
                return ResourceManager.GetString("Fino_next_start", resourceCulture);
            }
        }
        
        public static string foto {
            get {
                return ResourceManager.GetString("foto", resourceCulture);
            }
        }
        
        /// <summary>
        /// Five FullGraphicAddImage keys share a long prefix; each, including the title entry, is
        /// looked up on its own.
        /// </summary>
        public static string FullGraphicAddImage_issf_id_not_provided_final_msg1 {
            get {
                return ResourceManager.GetString("FullGraphicAddImage_issf_id_not_provided_final_msg1", resourceCulture);
            }
        }
        
        public static string FullGraphicAddImage_issf_id_not_provided_final_msg2 {
            get {
                return ResourceManager.GetString("FullGraphicAddImage_issf_id_not_provided_final_msg2", resourceCulture);
            }
        }
        
        public static string FullGraphicAddImage_issf_id_not_provided_msg1 {
            get {
                return ResourceManager.GetString("FullGraphicAddImage_issf_id_not_provided_msg1", resourceCulture);
            }
        }
        
        public static string FullGraphicAddImage_issf_id_not_provided_msg2 {
            get {
                return ResourceManager.GetString("FullGraphicAddImage_issf_id_not_provided_msg2", resourceCulture);
            }
        }
        
        public static string FullGraphicAddImage_issf_id_not_provided_title {
            get {
                return ResourceManager.GetString("FullGraphicAddImage_issf_id_not_provided_title", resourceCulture);
            }
        }
        
        /// <summary>
        /// Four FullGraphicScoreboard keys, three numbered messages and a title, each resolved
        /// independently.
        /// </summary>
        public static string FullGraphicScoreboard_noface_msg1 {
            get {
                return ResourceManager.GetString("FullGraphicScoreboard_noface_msg1", resourceCulture);
            }
        }
        
        public static string FullGraphicScoreboard_noface_msg2 {
            get {
                return ResourceManager.GetString("FullGraphicScoreboard_noface_msg2", resourceCulture);
            }
        }
        
        public static string FullGraphicScoreboard_noface_msg3 {
            get {
                return ResourceManager.GetString("FullGraphicScoreboard_noface_msg3", resourceCulture);
            }
        }
        
        public static string FullGraphicScoreboard_noface_title {
            get {
                return ResourceManager.GetString("FullGraphicScoreboard_noface_title", resourceCulture);
            }
        }
        
        /// <summary>
        /// Gara_Allenamento is a separate key from Generic_Allenamento further down.
        /// </summary>
        public static string Gara_Allenamento {
            get {
                return ResourceManager.GetString("Gara_Allenamento", resourceCulture);
            }
        }
        
        public static string genera_config {
            get {
                return ResourceManager.GetString("genera_config", resourceCulture);
            }
        }
        
        /// <summary>
        /// Start of the Generic_ group, the largest block in this class. A few members use a
        /// lowercase g, for example generic_comandi, and are interleaved with the others because
        /// sorting ignores case; each must still match its own spelling in the resources.
        /// </summary>
        public static string Generic_a {
            get {
                return ResourceManager.GetString("Generic_a", resourceCulture);
            }
        }
        
        public static string Generic_Aggiornamento {
            get {
                return ResourceManager.GetString("Generic_Aggiornamento", resourceCulture);
            }
        }
        
        public static string Generic_alfabetico {
            get {
                return ResourceManager.GetString("Generic_alfabetico", resourceCulture);
            }
        }
        
        /// <summary>
        /// Generic_Allenamento is unrelated to Gara_Allenamento above; both keys exist and are
        /// translated separately.
        /// </summary>
        public static string Generic_Allenamento {
            get {
                return ResourceManager.GetString("Generic_Allenamento", resourceCulture);
            }
        }
        
        public static string Generic_Anno {
            get {
                return ResourceManager.GetString("Generic_Anno", resourceCulture);
            }
        }
        
        public static string Generic_Archivio {
            get {
                return ResourceManager.GetString("Generic_Archivio", resourceCulture);
            }
        }
        
        public static string Generic_ATTESA {
            get {
                return ResourceManager.GetString("Generic_ATTESA", resourceCulture);
            }
        }
        
        public static string Generic_ATTESTATO {
            get {
                return ResourceManager.GetString("Generic_ATTESTATO", resourceCulture);
            }
        }
        
        public static string Generic_Automatico {
            get {
                return ResourceManager.GetString("Generic_Automatico", resourceCulture);
            }
        }
        
        public static string Generic_Bandiera {
            get {
                return ResourceManager.GetString("Generic_Bandiera", resourceCulture);
            }
        }
        
        public static string Generic_Barrage {
            get {
                return ResourceManager.GetString("Generic_Barrage", resourceCulture);
            }
        }
        
        public static string Generic_Batteria {
            get {
                return ResourceManager.GetString("Generic_Batteria", resourceCulture);
            }
        }
        
        /// <summary>
        /// Lowercase after the prefix; it differs from the bronzo key near the top only by the
        /// prefix, and the two are separate entries.
        /// </summary>
        public static string Generic_bronzo {
            get {
                return ResourceManager.GetString("Generic_bronzo", resourceCulture);
            }
        }
        
        public static string Generic_Campi {
            get {
                return ResourceManager.GetString("Generic_Campi", resourceCulture);
            }
        }
        
        /// <summary>
        /// Generic_Campi1 is a separate key from Generic_Campi; the number does not make it a
        /// variant of the first.
        /// </summary>
        public static string Generic_Campi1 {
            get {
                return ResourceManager.GetString("Generic_Campi1", resourceCulture);
            }
        }
        
        public static string Generic_Campo {
            get {
                return ResourceManager.GetString("Generic_Campo", resourceCulture);
            }
        }
        
        public static string Generic_Cancella {
            get {
                return ResourceManager.GetString("Generic_Cancella", resourceCulture);
            }
        }
        
        public static string Generic_Caratteri {
            get {
                return ResourceManager.GetString("Generic_Caratteri", resourceCulture);
            }
        }
        
        public static string Generic_Cartucce {
            get {
                return ResourceManager.GetString("Generic_Cartucce", resourceCulture);
            }
        }
        
        public static string Generic_Categoria {
            get {
                return ResourceManager.GetString("Generic_Categoria", resourceCulture);
            }
        }
        
        public static string Generic_Categorie {
            get {
                return ResourceManager.GetString("Generic_Categorie", resourceCulture);
            }
        }
        
        public static string Generic_Cauzione {
            get {
                return ResourceManager.GetString("Generic_Cauzione", resourceCulture);
            }
        }
        
        public static string Generic_Cellulare {
            get {
                return ResourceManager.GetString("Generic_Cellulare", resourceCulture);
            }
        }
        
        /// <summary>
        /// The key contains an accented final letter, so the entry in the resources must use the
        /// same character in the same Unicode form.
        /// </summary>
        public static string Generic_Città {
            get {
                return ResourceManager.GetString("Generic_Città", resourceCulture);
            }
        }
        
        public static string Generic_Classifica {
            get {
                return ResourceManager.GetString("Generic_Classifica", resourceCulture);
            }
        }
        
        public static string Generic_Classifiche {
            get {
                return ResourceManager.GetString("Generic_Classifiche", resourceCulture);
            }
        }
        
        public static string Generic_Club {
            get {
                return ResourceManager.GetString("Generic_Club", resourceCulture);
            }
        }
        
        public static string Generic_Codice {
            get {
                return ResourceManager.GetString("Generic_Codice", resourceCulture);
            }
        }
        
        public static string Generic_CodiceFed {
            get {
                return ResourceManager.GetString("Generic_CodiceFed", resourceCulture);
            }
        }
        
        public static string Generic_Cognome {
            get {
                return ResourceManager.GetString("Generic_Cognome", resourceCulture);
            }
        }
        
        /// <summary>
        /// The lowercase g puts this key apart from the Generic_ spelling; renaming it to the
        /// uppercase form would change the key GetString asks for.
        /// </summary>
        public static string generic_comandi {
            get {
                return ResourceManager.GetString("generic_comandi", resourceCulture);
            }
        }
        
        public static string Generic_combinato {
            get {
                return ResourceManager.GetString("Generic_combinato", resourceCulture);
            }
        }
        
        public static string Generic_Complete {
            get {
                return ResourceManager.GetString("Generic_Complete", resourceCulture);
            }
        }
        
        public static string Generic_Conferma {
            get {
                return ResourceManager.GetString("Generic_Conferma", resourceCulture);
            }
        }
        
        public static string Generic_config {
            get {
                return ResourceManager.GetString("Generic_config", resourceCulture);
            }
        }
        
        public static string Generic_connessione {
            get {
                return ResourceManager.GetString("Generic_connessione", resourceCulture);
            }
        }
        
        public static string Generic_Copia {
            get {
                return ResourceManager.GetString("Generic_Copia", resourceCulture);
            }
        }
        
        public static string Generic_Criteri {
            get {
                return ResourceManager.GetString("Generic_Criteri", resourceCulture);
            }
        }
        
        public static string Generic_da {
            get {
                return ResourceManager.GetString("Generic_da", resourceCulture);
            }
        }
        
        public static string Generic_Data {
            get {
                return ResourceManager.GetString("Generic_Data", resourceCulture);
            }
        }
        
        public static string Generic_Datadelgiorno {
            get {
                return ResourceManager.GetString("Generic_Datadelgiorno", resourceCulture);
            }
        }
        
        public static string Generic_Datadinascita {
            get {
                return ResourceManager.GetString("Generic_Datadinascita", resourceCulture);
            }
        }
        
        public static string Generic_DataGara {
            get {
                return ResourceManager.GetString("Generic_DataGara", resourceCulture);
            }
        }
        
        public static string Generic_Datieconomici {
            get {
                return ResourceManager.GetString("Generic_Datieconomici", resourceCulture);
            }
        }
        
        /// <summary>
        /// Lowercase generic_ prefix again; see the case rule on the first property.
        /// </summary>
        public static string generic_delay_time {
            get {
                return ResourceManager.GetString("generic_delay_time", resourceCulture);
            }
        }
        
        public static string Generic_Descrizione {
            get {
                return ResourceManager.GetString("Generic_Descrizione", resourceCulture);
            }
        }
        
        public static string Generic_Dettagli {
            get {
                return ResourceManager.GetString("Generic_Dettagli", resourceCulture);
            }
        }
        
        public static string Generic_Diploma {
            get {
                return ResourceManager.GetString("Generic_Diploma", resourceCulture);
            }
        }
        
        public static string Generic_Disciplina {
            get {
                return ResourceManager.GetString("Generic_Disciplina", resourceCulture);
            }
        }
        
        public static string Generic_domenica {
            get {
                return ResourceManager.GetString("Generic_domenica", resourceCulture);
            }
        }
        
        public static string Generic_DoppiaalloSparo {
            get {
                return ResourceManager.GetString("Generic_DoppiaalloSparo", resourceCulture);
            }
        }
        
        public static string Generic_DoppiaSimultanea {
            get {
                return ResourceManager.GetString("Generic_DoppiaSimultanea", resourceCulture);
            }
        }
        
        public static string Generic_Durata {
            get {
                return ResourceManager.GetString("Generic_Durata", resourceCulture);
            }
        }
        
        public static string Generic_Economico {
            get {
                return ResourceManager.GetString("Generic_Economico", resourceCulture);
            }
        }
        
        public static string Generic_Elencoiscritti {
            get {
                return ResourceManager.GetString("Generic_Elencoiscritti", resourceCulture);
            }
        }
        
        public static string Generic_Esci {
            get {
                return ResourceManager.GetString("Generic_Esci", resourceCulture);
            }
        }
        
        /// <summary>
        /// generic_esempio is another lowercase-prefixed key.
        /// </summary>
        public static string generic_esempio {
            get {
                return ResourceManager.GetString("generic_esempio", resourceCulture);
            }
        }
        
        public static string Generic_Finale {
            get {
                return ResourceManager.GetString("Generic_Finale", resourceCulture);
            }
        }
        
        public static string Generic_Firma {
            get {
                return ResourceManager.GetString("Generic_Firma", resourceCulture);
            }
        }
        
        public static string Generic_Fucile {
            get {
                return ResourceManager.GetString("Generic_Fucile", resourceCulture);
            }
        }
        
        public static string Generic_Fucili {
            get {
                return ResourceManager.GetString("Generic_Fucili", resourceCulture);
            }
        }
        
        public static string Generic_Gara {
            get {
                return ResourceManager.GetString("Generic_Gara", resourceCulture);
            }
        }
        
        public static string Generic_GaraaScorrere {
            get {
                return ResourceManager.GetString("Generic_GaraaScorrere", resourceCulture);
            }
        }
        
        public static string Generic_GaraconSorteggio {
            get {
                return ResourceManager.GetString("Generic_GaraconSorteggio", resourceCulture);
            }
        }
        
        public static string Generic_Gare {
            get {
                return ResourceManager.GetString("Generic_Gare", resourceCulture);
            }
        }
        
        public static string Generic_Generale {
            get {
                return ResourceManager.GetString("Generic_Generale", resourceCulture);
            }
        }
        
        public static string Generic_Giorni {
            get {
                return ResourceManager.GetString("Generic_Giorni", resourceCulture);
            }
        }
        
        public static string Generic_Giorno {
            get {
                return ResourceManager.GetString("Generic_Giorno", resourceCulture);
            }
        }
        
        public static string Generic_giovedi {
            get {
                return ResourceManager.GetString("Generic_giovedi", resourceCulture);
            }
        }
        
        public static string Generic_Giri {
            get {
                return ResourceManager.GetString("Generic_Giri", resourceCulture);
            }
        }
        
        public static string Generic_Giro {
            get {
                return ResourceManager.GetString("Generic_Giro", resourceCulture);
            }
        }
        
        public static string Generic_Giudice {
            get {
                return ResourceManager.GetString("Generic_Giudice", resourceCulture);
            }
        }
        
        public static string Generic_Giudici {
            get {
                return ResourceManager.GetString("Generic_Giudici", resourceCulture);
            }
        }
        
        public static string Generic_Gruppi {
            get {
                return ResourceManager.GetString("Generic_Gruppi", resourceCulture);
            }
        }
        
        public static string Generic_Gruppo {
            get {
                return ResourceManager.GetString("Generic_Gruppo", resourceCulture);
            }
        }
        
        public static string Generic_Importo {
            get {
                return ResourceManager.GetString("Generic_Importo", resourceCulture);
            }
        }
        
        public static string Generic_Incompleto {
            get {
                return ResourceManager.GetString("Generic_Incompleto", resourceCulture);
            }
        }
        
        public static string Generic_indefinito {
            get {
                return ResourceManager.GetString("Generic_indefinito", resourceCulture);
            }
        }
        
        public static string Generic_Indirizzo {
            get {
                return ResourceManager.GetString("Generic_Indirizzo", resourceCulture);
            }
        }
        
        /// <summary>
        /// Generic_Individ and Generic_Individuale are two keys; the shorter one is not a fallback
        /// for the longer.
        /// </summary>
        public static string Generic_Individ {
            get {
                return ResourceManager.GetString("Generic_Individ", resourceCulture);
            }
        }
        
        public static string Generic_Individuale {
            get {
                return ResourceManager.GetString("Generic_Individuale", resourceCulture);
            }
        }
        
        public static string Generic_Internazionale {
            get {
                return ResourceManager.GetString("Generic_Internazionale", resourceCulture);
            }
        }
        
        /// <summary>
        /// Lowercase generic_ prefix; matched exactly like the rest.
        /// </summary>
        public static string generic_intestazione {
            get {
                return ResourceManager.GetString("generic_intestazione", resourceCulture);
            }
        }
        
        public static string Generic_Invio {
            get {
                return ResourceManager.GetString("Generic_Invio", resourceCulture);
            }
        }
        
        public static string Generic_Iscritti {
            get {
                return ResourceManager.GetString("Generic_Iscritti", resourceCulture);
            }
        }
        
        public static string Generic_Iscrittialmattino {
            get {
                return ResourceManager.GetString("Generic_Iscrittialmattino", resourceCulture);
            }
        }
        
        public static string Generic_Iscrittialpomeriggio {
            get {
                return ResourceManager.GetString("Generic_Iscrittialpomeriggio", resourceCulture);
            }
        }
        
        public static string Generic_Iscrizione {
            get {
                return ResourceManager.GetString("Generic_Iscrizione", resourceCulture);
            }
        }
        
        public static string Generic_Iscrizioni {
            get {
                return ResourceManager.GetString("Generic_Iscrizioni", resourceCulture);
            }
        }
        
        public static string Generic_Largo {
            get {
                return ResourceManager.GetString("Generic_Largo", resourceCulture);
            }
        }
        
        public static string Generic_Licenza {
            get {
                return ResourceManager.GetString("Generic_Licenza", resourceCulture);
            }
        }
        
        public static string Generic_Lingua {
            get {
                return ResourceManager.GetString("Generic_Lingua", resourceCulture);
            }
        }
        
        public static string Generic_localita {
            get {
                return ResourceManager.GetString("Generic_localita", resourceCulture);
            }
        }
        
        public static string Generic_lunedi {
            get {
                return ResourceManager.GetString("Generic_lunedi", resourceCulture);
            }
        }
        
        /// <summary>
        /// Separate from the Maggioranza key later in this class; each returns its own entry.
        /// </summary>
        public static string Generic_Maggioranza {
            get {
                return ResourceManager.GetString("Generic_Maggioranza", resourceCulture);
            }
        }
        
        public static string Generic_Manuale {
            get {
                return ResourceManager.GetString("Generic_Manuale", resourceCulture);
            }
        }
        
        public static string Generic_martedi {
            get {
                return ResourceManager.GetString("Generic_martedi", resourceCulture);
            }
        }
        
        public static string Generic_Mattino {
            get {
                return ResourceManager.GetString("Generic_Mattino", resourceCulture);
            }
        }
        
        public static string Generic_MattinoPomeriggio {
            get {
                return ResourceManager.GetString("Generic_MattinoPomeriggio", resourceCulture);
            }
        }
        
        public static string Generic_mercoledi {
            get {
                return ResourceManager.GetString("Generic_mercoledi", resourceCulture);
            }
        }
        
        public static string Generic_Messaggi {
            get {
                return ResourceManager.GetString("Generic_Messaggi", resourceCulture);
            }
        }
        
        public static string Generic_Misto {
            get {
                return ResourceManager.GetString("Generic_Misto", resourceCulture);
            }
        }
        
        public static string Generic_Monitor {
            get {
                return ResourceManager.GetString("Generic_Monitor", resourceCulture);
            }
        }
        
        public static string Generic_Monitors {
            get {
                return ResourceManager.GetString("Generic_Monitors", resourceCulture);
            }
        }
        
        public static string Generic_msg {
            get {
                return ResourceManager.GetString("Generic_msg", resourceCulture);
            }
        }
        
        public static string Generic_Nazionale {
            get {
                return ResourceManager.GetString("Generic_Nazionale", resourceCulture);
            }
        }
        
        public static string Generic_Nazione {
            get {
                return ResourceManager.GetString("Generic_Nazione", resourceCulture);
            }
        }
        
        /// <summary>
        /// Lowercase generic_ prefix; matched exactly.
        /// </summary>
        public static string generic_network {
            get {
                return ResourceManager.GetString("generic_network", resourceCulture);
            }
        }
        
        public static string Generic_Noiscritti {
            get {
                return ResourceManager.GetString("Generic_Noiscritti", resourceCulture);
            }
        }
        
        public static string Generic_Nome {
            get {
                return ResourceManager.GetString("Generic_Nome", resourceCulture);
            }
        }
        
        public static string Generic_Nomi {
            get {
                return ResourceManager.GetString("Generic_Nomi", resourceCulture);
            }
        }
        
        public static string Generic_Normale {
            get {
                return ResourceManager.GetString("Generic_Normale", resourceCulture);
            }
        }
        
        public static string Generic_note {
            get {
                return ResourceManager.GetString("Generic_note", resourceCulture);
            }
        }
        
        public static string Generic_Numero {
            get {
                return ResourceManager.GetString("Generic_Numero", resourceCulture);
            }
        }
        
        public static string Generic_Nuova {
            get {
                return ResourceManager.GetString("Generic_Nuova", resourceCulture);
            }
        }
        
        public static string Generic_NuovaData {
            get {
                return ResourceManager.GetString("Generic_NuovaData", resourceCulture);
            }
        }
        
        public static string Generic_Nuovo {
            get {
                return ResourceManager.GetString("Generic_Nuovo", resourceCulture);
            }
        }
        
        public static string Generic_ODT {
            get {
                return ResourceManager.GetString("Generic_ODT", resourceCulture);
            }
        }
        
        public static string Generic_Open {
            get {
                return ResourceManager.GetString("Generic_Open", resourceCulture);
            }
        }
        
        public static string Generic_Orari {
            get {
                return ResourceManager.GetString("Generic_Orari", resourceCulture);
            }
        }
        
        public static string Generic_Orario {
            get {
                return ResourceManager.GetString("Generic_Orario", resourceCulture);
            }
        }
        
        public static string Generic_Ordineditiro {
            get {
                return ResourceManager.GetString("Generic_Ordineditiro", resourceCulture);
            }
        }
        
        /// <summary>
        /// Separate from the oro key later in this class, just as Generic_bronzo is separate from
        /// bronzo.
        /// </summary>
        public static string Generic_oro {
            get {
                return ResourceManager.GetString("Generic_oro", resourceCulture);
            }
        }
        
        public static string Generic_Pagamenti {
            get {
                return ResourceManager.GetString("Generic_Pagamenti", resourceCulture);
            }
        }
        
        public static string Generic_Pagamento {
            get {
                return ResourceManager.GetString("Generic_Pagamento", resourceCulture);
            }
        }
        
        public static string Generic_Parata {
            get {
                return ResourceManager.GetString("Generic_Parata", resourceCulture);
            }
        }
        
        public static string Generic_Partecipanti {
            get {
                return ResourceManager.GetString("Generic_Partecipanti", resourceCulture);
            }
        }
        
        public static string Generic_Pedana {
            get {
                return ResourceManager.GetString("Generic_Pedana", resourceCulture);
            }
        }
        
        public static string Generic_penalty {
            get {
                return ResourceManager.GetString("Generic_penalty", resourceCulture);
            }
        }
        
        public static string Generic_Pettorale {
            get {
                return ResourceManager.GetString("Generic_Pettorale", resourceCulture);
            }
        }
        
        public static string Generic_Pettorali {
            get {
                return ResourceManager.GetString("Generic_Pettorali", resourceCulture);
            }
        }
        
        public static string Generic_Piattelli {
            get {
                return ResourceManager.GetString("Generic_Piattelli", resourceCulture);
            }
        }
        
        public static string Generic_Piattello {
            get {
                return ResourceManager.GetString("Generic_Piattello", resourceCulture);
            }
        }
        
        public static string Generic_Piazzola {
            get {
                return ResourceManager.GetString("Generic_Piazzola", resourceCulture);
            }
        }
        
        public static string Generic_Pomeriggio {
            get {
                return ResourceManager.GetString("Generic_Pomeriggio", resourceCulture);
            }
        }
        
        public static string Generic_Posizione {
            get {
                return ResourceManager.GetString("Generic_Posizione", resourceCulture);
            }
        }
        
        public static string Generic_Premi {
            get {
                return ResourceManager.GetString("Generic_Premi", resourceCulture);
            }
        }
        
        public static string Generic_Premiati {
            get {
                return ResourceManager.GetString("Generic_Premiati", resourceCulture);
            }
        }
        
        public static string Generic_Premiati_team {
            get {
                return ResourceManager.GetString("Generic_Premiati_team", resourceCulture);
            }
        }
        
        public static string Generic_Premiazioni {
            get {
                return ResourceManager.GetString("Generic_Premiazioni", resourceCulture);
            }
        }
        
        public static string Generic_Premio {
            get {
                return ResourceManager.GetString("Generic_Premio", resourceCulture);
            }
        }
        
        public static string Generic_Preset {
            get {
                return ResourceManager.GetString("Generic_Preset", resourceCulture);
            }
        }
        
        public static string Generic_Presidente {
            get {
                return ResourceManager.GetString("Generic_Presidente", resourceCulture);
            }
        }
        
        public static string Generic_Prezzi {
            get {
                return ResourceManager.GetString("Generic_Prezzi", resourceCulture);
            }
        }
        
        public static string Generic_Prezzo {
            get {
                return ResourceManager.GetString("Generic_Prezzo", resourceCulture);
            }
        }
        
        public static string Generic_progmaster {
            get {
                return ResourceManager.GetString("Generic_progmaster", resourceCulture);
            }
        }
        
        public static string Generic_Provincia {
            get {
                return ResourceManager.GetString("Generic_Provincia", resourceCulture);
            }
        }
        
        public static string Generic_Punti {
            get {
                return ResourceManager.GetString("Generic_Punti", resourceCulture);
            }
        }
        
        public static string Generic_Punto {
            get {
                return ResourceManager.GetString("Generic_Punto", resourceCulture);
            }
        }
        
        public static string Generic_Qualifica {
            get {
                return ResourceManager.GetString("Generic_Qualifica", resourceCulture);
            }
        }
        
        public static string Generic_Qualifiche {
            get {
                return ResourceManager.GetString("Generic_Qualifiche", resourceCulture);
            }
        }
        
        /// <summary>
        /// Lowercase generic_ prefix; matched exactly.
        /// </summary>
        public static string generic_reaction_time {
            get {
                return ResourceManager.GetString("generic_reaction_time", resourceCulture);
            }
        }
        
        public static string Generic_RealTime {
            get {
                return ResourceManager.GetString("Generic_RealTime", resourceCulture);
            }
        }
        
        public static string Generic_Record {
            get {
                return ResourceManager.GetString("Generic_Record", resourceCulture);
            }
        }
        
        public static string Generic_Regione {
            get {
                return ResourceManager.GetString("Generic_Regione", resourceCulture);
            }
        }
        
        public static string Generic_Registrazione {
            get {
                return ResourceManager.GetString("Generic_Registrazione", resourceCulture);
            }
        }
        
        public static string Generic_Regole {
            get {
                return ResourceManager.GetString("Generic_Regole", resourceCulture);
            }
        }
        
        public static string Generic_Reintegro {
            get {
                return ResourceManager.GetString("Generic_Reintegro", resourceCulture);
            }
        }
        
        public static string Generic_ReIscrizione {
            get {
                return ResourceManager.GetString("Generic_ReIscrizione", resourceCulture);
            }
        }
        
        public static string Generic_Reset {
            get {
                return ResourceManager.GetString("Generic_Reset", resourceCulture);
            }
        }
        
        public static string Generic_residuo {
            get {
                return ResourceManager.GetString("Generic_residuo", resourceCulture);
            }
        }
        
        public static string Generic_Ricerca {
            get {
                return ResourceManager.GetString("Generic_Ricerca", resourceCulture);
            }
        }
        
        public static string Generic_Ricevuta {
            get {
                return ResourceManager.GetString("Generic_Ricevuta", resourceCulture);
            }
        }
        
        /// <summary>
        /// Generic_Ricevuta1 is a separate key from Generic_Ricevuta.
        /// </summary>
        public static string Generic_Ricevuta1 {
            get {
                return ResourceManager.GetString("Generic_Ricevuta1", resourceCulture);
            }
        }
        
        /// <summary>
        /// Lowercase generic_ prefix; matched exactly.
        /// </summary>
        public static string generic_richieste {
            get {
                return ResourceManager.GetString("generic_richieste", resourceCulture);
            }
        }
        
        public static string Generic_rinomina {
            get {
                return ResourceManager.GetString("Generic_rinomina", resourceCulture);
            }
        }
        
        public static string Generic_Ripristino {
            get {
                return ResourceManager.GetString("Generic_Ripristino", resourceCulture);
            }
        }
        
        public static string Generic_Riservato {
            get {
                return ResourceManager.GetString("Generic_Riservato", resourceCulture);
            }
        }
        
        public static string Generic_Risultati {
            get {
                return ResourceManager.GetString("Generic_Risultati", resourceCulture);
            }
        }
        
        public static string Generic_sabato {
            get {
                return ResourceManager.GetString("Generic_sabato", resourceCulture);
            }
        }
        
        public static string Generic_Salva {
            get {
                return ResourceManager.GetString("Generic_Salva", resourceCulture);
            }
        }
        
        public static string Generic_Scambio {
            get {
                return ResourceManager.GetString("Generic_Scambio", resourceCulture);
            }
        }
        
        public static string Generic_Schema {
            get {
                return ResourceManager.GetString("Generic_Schema", resourceCulture);
            }
        }
        
        public static string Generic_Seleziona {
            get {
                return ResourceManager.GetString("Generic_Seleziona", resourceCulture);
            }
        }
        
        public static string Generic_semiFinale {
            get {
                return ResourceManager.GetString("Generic_semiFinale", resourceCulture);
            }
        }
        
        public static string Generic_Separatore {
            get {
                return ResourceManager.GetString("Generic_Separatore", resourceCulture);
            }
        }
        
        public static string Generic_Serie {
            get {
                return ResourceManager.GetString("Generic_Serie", resourceCulture);
            }
        }
        
        public static string Generic_ServCampo {
            get {
                return ResourceManager.GetString("Generic_ServCampo", resourceCulture);
            }
        }
        
        /// <summary>
        /// Another key containing an accented final letter; the resources must store it in the same
        /// Unicode form.
        /// </summary>
        public static string Generic_Società {
            get {
                return ResourceManager.GetString("Generic_Società", resourceCulture);
            }
        }
        
        public static string Generic_Sorteggio {
            get {
                return ResourceManager.GetString("Generic_Sorteggio", resourceCulture);
            }
        }
        
        /// <summary>
        /// Generic_Sorteggio_sorte is its own key, not a variant that falls back to
        /// Generic_Sorteggio.
        /// </summary>
        public static string Generic_Sorteggio_sorte {
            get {
                return ResourceManager.GetString("Generic_Sorteggio_sorte", resourceCulture);
            }
        }
        
        public static string Generic_Squ {
            get {
                return ResourceManager.GetString("Generic_Squ", resourceCulture);
            }
        }
        
        public static string Generic_Squadra {
            get {
                return ResourceManager.GetString("Generic_Squadra", resourceCulture);
            }
        }
        
        public static string Generic_Squadre {
            get {
                return ResourceManager.GetString("Generic_Squadre", resourceCulture);
            }
        }
        
        public static string Generic_Squadrecomplete {
            get {
                return ResourceManager.GetString("Generic_Squadrecomplete", resourceCulture);
            }
        }
        
        public static string Generic_Squadreincomplete {
            get {
                return ResourceManager.GetString("Generic_Squadreincomplete", resourceCulture);
            }
        }
        
        public static string Generic_Stampa {
            get {
                return ResourceManager.GetString("Generic_Stampa", resourceCulture);
            }
        }
        
        public static string Generic_Stampe {
            get {
                return ResourceManager.GetString("Generic_Stampe", resourceCulture);
            }
        }
        
        public static string Generic_Statini {
            get {
                return ResourceManager.GetString("Generic_Statini", resourceCulture);
            }
        }
        
        public static string Generic_Statino {
            get {
                return ResourceManager.GetString("Generic_Statino", resourceCulture);
            }
        }
        
        public static string Generic_Tabellone {
            get {
                return ResourceManager.GetString("Generic_Tabellone", resourceCulture);
            }
        }
        
        public static string Generic_Tabelloni {
            get {
                return ResourceManager.GetString("Generic_Tabelloni", resourceCulture);
            }
        }
        
        public static string Generic_Team {
            get {
                return ResourceManager.GetString("Generic_Team", resourceCulture);
            }
        }
        
        /// <summary>
        /// Generic_Team_Internaz and Generic_Team_Naz are separate keys from Generic_Team and from
        /// each other.
        /// </summary>
        public static string Generic_Team_Internaz {
            get {
                return ResourceManager.GetString("Generic_Team_Internaz", resourceCulture);
            }
        }
        
        public static string Generic_Team_Naz {
            get {
                return ResourceManager.GetString("Generic_Team_Naz", resourceCulture);
            }
        }
        
        public static string Generic_TeamFisso {
            get {
                return ResourceManager.GetString("Generic_TeamFisso", resourceCulture);
            }
        }
        
        public static string Generic_TeamOpen {
            get {
                return ResourceManager.GetString("Generic_TeamOpen", resourceCulture);
            }
        }
        
        public static string Generic_Tessera {
            get {
                return ResourceManager.GetString("Generic_Tessera", resourceCulture);
            }
        }
        
        public static string Generic_Tipo {
            get {
                return ResourceManager.GetString("Generic_Tipo", resourceCulture);
            }
        }
        
        public static string Generic_Tipo_Tiratore {
            get {
                return ResourceManager.GetString("Generic_Tipo_Tiratore", resourceCulture);
            }
        }
        
        public static string Generic_Tipocriterio {
            get {
                return ResourceManager.GetString("Generic_Tipocriterio", resourceCulture);
            }
        }
        
        public static string Generic_Tipologia {
            get {
                return ResourceManager.GetString("Generic_Tipologia", resourceCulture);
            }
        }
        
        public static string Generic_Tiratore {
            get {
                return ResourceManager.GetString("Generic_Tiratore", resourceCulture);
            }
        }
        
        public static string Generic_Tiratori {
            get {
                return ResourceManager.GetString("Generic_Tiratori", resourceCulture);
            }
        }
        
        public static string Generic_tiratoribanditi {
            get {
                return ResourceManager.GetString("Generic_tiratoribanditi", resourceCulture);
            }
        }
        
        public static string Generic_Tiratoriiscritti {
            get {
                return ResourceManager.GetString("Generic_Tiratoriiscritti", resourceCulture);
            }
        }
        
        public static string Generic_Tot {
            get {
                return ResourceManager.GetString("Generic_Tot", resourceCulture);
            }
        }
        
        public static string Generic_Totale {
            get {
                return ResourceManager.GetString("Generic_Totale", resourceCulture);
            }
        }
        
        public static string Generic_tuttigiorni {
            get {
                return ResourceManager.GetString("Generic_tuttigiorni", resourceCulture);
            }
        }
        
        /// <summary>
        /// Lowercase generic_ prefix; matched exactly.
        /// </summary>
        public static string generic_utility {
            get {
                return ResourceManager.GetString("generic_utility", resourceCulture);
            }
        }
        
        public static string Generic_Valuta {
            get {
                return ResourceManager.GetString("Generic_Valuta", resourceCulture);
            }
        }
        
        public static string Generic_venerdi {
            get {
                return ResourceManager.GetString("Generic_venerdi", resourceCulture);
            }
        }
        
        public static string Generic_Versione {
            get {
                return ResourceManager.GetString("Generic_Versione", resourceCulture);
            }
        }
        
        public static string Generic_Vincitori {
            get {
                return ResourceManager.GetString("Generic_Vincitori", resourceCulture);
            }
        }
        
        public static string Generic_Virgola {
            get {
                return ResourceManager.GetString("Generic_Virgola", resourceCulture);
            }
        }
        
        /// <summary>
        /// Four gg_ keys, each resolved independently.
        /// </summary>
        public static string gg_complessiva {
            get {
                return ResourceManager.GetString("gg_complessiva", resourceCulture);
            }
        }
        
        public static string gg_esporta_risultati {
            get {
                return ResourceManager.GetString("gg_esporta_risultati", resourceCulture);
            }
        }
        
        public static string gg_importa_classifiche {
            get {
                return ResourceManager.GetString("gg_importa_classifiche", resourceCulture);
            }
        }
        
        public static string gg_importa_nomi {
            get {
                return ResourceManager.GetString("gg_importa_nomi", resourceCulture);
            }
        }
        
        public static string giudici_scorrere {
            get {
                return ResourceManager.GetString("giudici_scorrere", resourceCulture);
            }
        }
        
        /// <summary>
        /// Six image_ keys; like every property here they return strings, and GetString throws
        /// InvalidOperationException if any of these entries is stored as a non-string resource.
        /// </summary>
        public static string image_hit_centro {
            get {
                return ResourceManager.GetString("image_hit_centro", resourceCulture);
            }
        }
        
        public static string image_hit_destro {
            get {
                return ResourceManager.GetString("image_hit_destro", resourceCulture);
            }
        }
        
        public static string image_hit_sinistro {
            get {
                return ResourceManager.GetString("image_hit_sinistro", resourceCulture);
            }
        }
        
        public static string image_miss_centro {
            get {
                return ResourceManager.GetString("image_miss_centro", resourceCulture);
            }
        }
        
        public static string image_miss_destro {
            get {
                return ResourceManager.GetString("image_miss_destro", resourceCulture);
            }
        }
        
        public static string image_miss_sinistro {
            get {
                return ResourceManager.GetString("image_miss_sinistro", resourceCulture);
            }
        }
        
        public static string immagini_finalisti {
            get {
                return ResourceManager.GetString("immagini_finalisti", resourceCulture);
            }
        }
        
        public static string Import1 {
            get {
                return ResourceManager.GetString("Import1", resourceCulture);
            }
        }
        
        public static string importo_tool {
            get {
                return ResourceManager.GetString("importo_tool", resourceCulture);
            }
        }
        
        public static string intervallo {
            get {
                return ResourceManager.GetString("intervallo", resourceCulture);
            }
        }
        
        /// <summary>
        /// Start of the intest_ keys; short suffixes such as intest_N and intest_p are complete
        /// keys and are matched exactly, including case.
        /// </summary>
        public static string intest_campi {
            get {
                return ResourceManager.GetString("intest_campi", resourceCulture);
            }
        }
        
        public static string intest_cat {
            get {
                return ResourceManager.GetString("intest_cat", resourceCulture);
            }
        }
        
        public static string intest_centrale {
            get {
                return ResourceManager.GetString("intest_centrale", resourceCulture);
            }
        }
        
        public static string intest_cod {
            get {
                return ResourceManager.GetString("intest_cod", resourceCulture);
            }
        }
        
        public static string intest_cq {
            get {
                return ResourceManager.GetString("intest_cq", resourceCulture);
            }
        }
        
        public static string intest_Descrip {
            get {
                return ResourceManager.GetString("intest_Descrip", resourceCulture);
            }
        }
        
        public static string intest_destro {
            get {
                return ResourceManager.GetString("intest_destro", resourceCulture);
            }
        }
        
        public static string intest_dor {
            get {
                return ResourceManager.GetString("intest_dor", resourceCulture);
            }
        }
        
        public static string intest_fin {
            get {
                return ResourceManager.GetString("intest_fin", resourceCulture);
            }
        }
        
        public static string intest_inviata {
            get {
                return ResourceManager.GetString("intest_inviata", resourceCulture);
            }
        }
        
        public static string intest_N {
            get {
                return ResourceManager.GetString("intest_N", resourceCulture);
            }
        }
        
        public static string intest_naz {
            get {
                return ResourceManager.GetString("intest_naz", resourceCulture);
            }
        }
        
        public static string intest_p {
            get {
                return ResourceManager.GetString("intest_p", resourceCulture);
            }
        }
        
        public static string intest_pos {
            get {
                return ResourceManager.GetString("intest_pos", resourceCulture);
            }
        }
        
        public static string intest_qua {
            get {
                return ResourceManager.GetString("intest_qua", resourceCulture);
            }
        }
        
        public static string intest_qual {
            get {
                return ResourceManager.GetString("intest_qual", resourceCulture);
            }
        }
        
        public static string intest_res {
            get {
                return ResourceManager.GetString("intest_res", resourceCulture);
            }
        }
        
        public static string intest_ris {
            get {
                return ResourceManager.GetString("intest_ris", resourceCulture);
            }
        }
        
        /// <summary>
        /// intest_serie1 to intest_serie12 are all present; serie10 to serie12 are listed right
        /// after serie1 because of text ordering.
        /// </summary>
        public static string intest_serie1 {
            get {
                return ResourceManager.GetString("intest_serie1", resourceCulture);
            }
        }
        
        public static string intest_serie10 {
            get {
                return ResourceManager.GetString("intest_serie10", resourceCulture);
            }
        }
        
        public static string intest_serie11 {
            get {
                return ResourceManager.GetString("intest_serie11", resourceCulture);
            }
        }
        
        public static string intest_serie12 {
            get {
                return ResourceManager.GetString("intest_serie12", resourceCulture);
            }
        }
        
        /// <summary>
        /// intest_serie2 follows intest_serie12 in text order; numerically the run continues here
        /// with 2 to 9.
        /// </summary>
        public static string intest_serie2 {
            get {
                return ResourceManager.GetString("intest_serie2", resourceCulture);
            }
        }
        
        public static string intest_serie3 {
            get {
                return ResourceManager.GetString("intest_serie3", resourceCulture);
            }
        }
        
        public static string intest_serie4 {
            get {
                return ResourceManager.GetString("intest_serie4", resourceCulture);
            }
        }
        
        public static string intest_serie5 {
            get {
                return ResourceManager.GetString("intest_serie5", resourceCulture);
            }
        }
        
        public static string intest_serie6 {
            get {
                return ResourceManager.GetString("intest_serie6", resourceCulture);
            }
        }
        
        public static string intest_serie7 {
            get {
                return ResourceManager.GetString("intest_serie7", resourceCulture);
            }
        }
        
        public static string intest_serie8 {
            get {
                return ResourceManager.GetString("intest_serie8", resourceCulture);
            }
        }
        
        public static string intest_serie9 {
            get {
                return ResourceManager.GetString("intest_serie9", resourceCulture);
            }
        }
        
        public static string intest_sinistro {
            get {
                return ResourceManager.GetString("intest_sinistro", resourceCulture);
            }
        }
        
        public static string intest_team {
            get {
                return ResourceManager.GetString("intest_team", resourceCulture);
            }
        }
        
        public static string intest_usata {
            get {
                return ResourceManager.GetString("intest_usata", resourceCulture);
            }
        }
        
        public static string invia_a_mp {
            get {
                return ResourceManager.GetString("invia_a_mp", resourceCulture);
            }
        }
        
        public static string Invio_msg_mon {
            get {
                return ResourceManager.GetString("Invio_msg_mon", resourceCulture);
            }
        }
        
        public static string lavori_in_corso {
            get {
                return ResourceManager.GetString("lavori_in_corso", resourceCulture);
            }
        }
        
        public static string Live_aggiorna_ora {
            get {
                return ResourceManager.GetString("Live_aggiorna_ora", resourceCulture);
            }
        }
        
        public static string Live_ogni {
            get {
                return ResourceManager.GetString("Live_ogni", resourceCulture);
            }
        }
        
        /// <summary>
        /// Separate from Generic_Maggioranza above; Maggioranza_pos_pedana below is also a distinct
        /// key.
        /// </summary>
        public static string Maggioranza {
            get {
                return ResourceManager.GetString("Maggioranza", resourceCulture);
            }
        }
        
        public static string Maggioranza_pos_pedana {
            get {
                return ResourceManager.GetString("Maggioranza_pos_pedana", resourceCulture);
            }
        }
        
        /// <summary>
        /// maschera_msg1 to msg4 use a lowercase m, while Maschera_nomi1 below uses an uppercase M;
        /// each key must keep its own case in the resources.
        /// </summary>
        public static string maschera_msg1 {
            get {
                return ResourceManager.GetString("maschera_msg1", resourceCulture);
            }
        }
        
        public static string maschera_msg2 {
            get {
                return ResourceManager.GetString("maschera_msg2", resourceCulture);
            }
        }
        
        public static string maschera_msg3 {
            get {
                return ResourceManager.GetString("maschera_msg3", resourceCulture);
            }
        }
        
        public static string maschera_msg4 {
            get {
                return ResourceManager.GetString("maschera_msg4", resourceCulture);
            }
        }
        
        /// <summary>
        /// Uppercase M, unlike the maschera_msg keys just above.
        /// </summary>
        public static string Maschera_nomi1 {
            get {
                return ResourceManager.GetString("Maschera_nomi1", resourceCulture);
            }
        }
        
        public static string max_banditi {
            get {
                return ResourceManager.GetString("max_banditi", resourceCulture);
            }
        }
        
        public static string max_class_per_finale {
            get {
                return ResourceManager.GetString("max_class_per_finale", resourceCulture);
            }
        }
        
        /// <summary>
        /// Three mesh_ keys, each resolved independently.
        /// </summary>
        public static string mesh_cancella_coda {
            get {
                return ResourceManager.GetString("mesh_cancella_coda", resourceCulture);
            }
        }
        
        public static string mesh_coda_pacchetti {
            get {
                return ResourceManager.GetString("mesh_coda_pacchetti", resourceCulture);
            }
        }
        
        public static string mesh_tempo_attesa {
            get {
                return ResourceManager.GetString("mesh_tempo_attesa", resourceCulture);
            }
        }
        
        public static string mix_team1 {
            get {
                return ResourceManager.GetString("mix_team1", resourceCulture);
            }
        }
        
        public static string modalita_visualizzazione {
            get {
                return ResourceManager.GetString("modalita_visualizzazione", resourceCulture);
            }
        }
        
        public static string Modifica_Punteggi {
            get {
                return ResourceManager.GetString("Modifica_Punteggi", resourceCulture);
            }
        }
        
        /// <summary>
        /// The mon_ keys and the mon_setup_ keys after them are all separate entries; the
        /// mon_setup_pausa_fin and mon_setup_pausa_ini keys do not fall back to mon_setup_pausa.
        /// </summary>
        public static string mon_backcolor {
            get {
                return ResourceManager.GetString("mon_backcolor", resourceCulture);
            }
        }
        
        public static string mon_colori {
            get {
                return ResourceManager.GetString("mon_colori", resourceCulture);
            }
        }
        
        public static string mon_font {
            get {
                return ResourceManager.GetString("mon_font", resourceCulture);
            }
        }
        
        public static string mon_forecolor {
            get {
                return ResourceManager.GetString("mon_forecolor", resourceCulture);
            }
        }
        
        public static string mon_leggo {
            get {
                return ResourceManager.GetString("mon_leggo", resourceCulture);
            }
        }
        
        public static string mon_setup_pausa {
            get {
                return ResourceManager.GetString("mon_setup_pausa", resourceCulture);
            }
        }
        
        public static string mon_setup_pausa_fin {
            get {
                return ResourceManager.GetString("mon_setup_pausa_fin", resourceCulture);
            }
        }
        
        public static string mon_setup_pausa_ini {
            get {
                return ResourceManager.GetString("mon_setup_pausa_ini", resourceCulture);
            }
        }
        
        public static string mon_setup_scroll {
            get {
                return ResourceManager.GetString("mon_setup_scroll", resourceCulture);
            }
        }
        
        public static string mon_setup_tir_fissi {
            get {
                return ResourceManager.GetString("mon_setup_tir_fissi", resourceCulture);
            }
        }
        
        /// <summary>
        /// msg_scorrere and msg_scorrere1 are two keys; the numbered one is not a variant of the
        /// other.
        /// </summary>
        public static string msg_scorrere {
            get {
                return ResourceManager.GetString("msg_scorrere", resourceCulture);
            }
        }
        
        public static string msg_scorrere1 {
            get {
                return ResourceManager.GetString("msg_scorrere1", resourceCulture);
            }
        }
        
        public static string msh_troppi_tir_SQ {
            get {
                return ResourceManager.GetString("msh_troppi_tir_SQ", resourceCulture);
            }
        }
        
        public static string n_premi_tool {
            get {
                return ResourceManager.GetString("n_premi_tool", resourceCulture);
            }
        }
        
        public static string noshootoff {
            get {
                return ResourceManager.GetString("noshootoff", resourceCulture);
            }
        }
        
        /// <summary>
        /// ODT_manuale_salvare is uppercase while odt_manuale_scorrere and odt_regular_invertito
        /// are lowercase; they sort together only because case is ignored when ordering.
        /// </summary>
        public static string ODT_manuale_salvare {
            get {
                return ResourceManager.GetString("ODT_manuale_salvare", resourceCulture);
            }
        }
        
        public static string odt_manuale_scorrere {
            get {
                return ResourceManager.GetString("odt_manuale_scorrere", resourceCulture);
            }
        }
        
        public static string odt_regular_invertito {
            get {
                return ResourceManager.GetString("odt_regular_invertito", resourceCulture);
            }
        }
        
        public static string open_complesso_no {
            get {
                return ResourceManager.GetString("open_complesso_no", resourceCulture);
            }
        }
        
        public static string open_non_si_cancella {
            get {
                return ResourceManager.GetString("open_non_si_cancella", resourceCulture);
            }
        }
        
        public static string operazione_non_possibile {
            get {
                return ResourceManager.GetString("operazione_non_possibile", resourceCulture);
            }
        }
        
        public static string ordina_per {
            get {
                return ResourceManager.GetString("ordina_per", resourceCulture);
            }
        }
        
        /// <summary>
        /// Separate from Generic_oro above.
        /// </summary>
        public static string oro {
            get {
                return ResourceManager.GetString("oro", resourceCulture);
            }
        }
        
        public static string perfo_altezza {
            get {
                return ResourceManager.GetString("perfo_altezza", resourceCulture);
            }
        }
        
        public static string perfo_direzione {
            get {
                return ResourceManager.GetString("perfo_direzione", resourceCulture);
            }
        }
        
        public static string perfo_distanza {
            get {
                return ResourceManager.GetString("perfo_distanza", resourceCulture);
            }
        }
        
        public static string premi_denaro_visibili {
            get {
                return ResourceManager.GetString("premi_denaro_visibili", resourceCulture);
            }
        }
        
        /// <summary>
        /// premi_no_class and premi_no_class1 to premi_no_class4 are five separate keys; the
        /// unnumbered one is not a default for the others.
        /// </summary>
        public static string premi_no_class {
            get {
                return ResourceManager.GetString("premi_no_class", resourceCulture);
            }
        }
        
        public static string premi_no_class1 {
            get {
                return ResourceManager.GetString("premi_no_class1", resourceCulture);
            }
        }
        
        public static string premi_no_class2 {
            get {
                return ResourceManager.GetString("premi_no_class2", resourceCulture);
            }
        }
        
        public static string premi_no_class3 {
            get {
                return ResourceManager.GetString("premi_no_class3", resourceCulture);
            }
        }
        
        public static string premi_no_class4 {
            get {
                return ResourceManager.GetString("premi_no_class4", resourceCulture);
            }
        }
        
        /// <summary>
        /// premio_unico and premio_unico_tool are two keys; the longer one does not fall back to
        /// the shorter.
        /// </summary>
        public static string premio_unico {
            get {
                return ResourceManager.GetString("premio_unico", resourceCulture);
            }
        }
        
        public static string premio_unico_tool {
            get {
                return ResourceManager.GetString("premio_unico_tool", resourceCulture);
            }
        }
        
        public static string print_squadre {
            get {
                return ResourceManager.GetString("print_squadre", resourceCulture);
            }
        }
        
        public static string Priorita {
            get {
                return ResourceManager.GetString("Priorita", resourceCulture);
            }
        }
        
        public static string priorita_spiega {
            get {
                return ResourceManager.GetString("priorita_spiega", resourceCulture);
            }
        }
        
        public static string Prova_immagini {
            get {
                return ResourceManager.GetString("Prova_immagini", resourceCulture);
            }
        }
        
        public static string regole_individuali {
            get {
                return ResourceManager.GetString("regole_individuali", resourceCulture);
            }
        }
        
        public static string regole_team_open {
            get {
                return ResourceManager.GetString("regole_team_open", resourceCulture);
            }
        }
        
        /// <summary>
        /// Only Report_orario0 and Report_orario2 exist; Report_orario1 is not a key in this class.
        /// </summary>
        public static string Report_orario0 {
            get {
                return ResourceManager.GetString("Report_orario0", resourceCulture);
            }
        }
        
        public static string Report_orario2 {
            get {
                return ResourceManager.GetString("Report_orario2", resourceCulture);
            }
        }
        
        public static string reserved_prices {
            get {
                return ResourceManager.GetString("reserved_prices", resourceCulture);
            }
        }
        
        public static string risultati_finali {
            get {
                return ResourceManager.GetString("risultati_finali", resourceCulture);
            }
        }
        
        public static string Rotazione_compak2013 {
            get {
                return ResourceManager.GetString("Rotazione_compak2013", resourceCulture);
            }
        }
        
        public static string rotazione_issf {
            get {
                return ResourceManager.GetString("rotazione_issf", resourceCulture);
            }
        }
        
        public static string Scrivere_qui {
            get {
                return ResourceManager.GetString("Scrivere_qui", resourceCulture);
            }
        }
        
        public static string segnale_alive {
            get {
                return ResourceManager.GetString("segnale_alive", resourceCulture);
            }
        }
        
        public static string sel_classifica {
            get {
                return ResourceManager.GetString("sel_classifica", resourceCulture);
            }
        }
        
        public static string select_dir_backup {
            get {
                return ResourceManager.GetString("select_dir_backup", resourceCulture);
            }
        }
        
        public static string Select_Monitor {
            get {
                return ResourceManager.GetString("Select_Monitor", resourceCulture);
            }
        }
        
        public static string sequenza_unica {
            get {
                return ResourceManager.GetString("sequenza_unica", resourceCulture);
            }
        }
        
        public static string serie_arrivo {
            get {
                return ResourceManager.GetString("serie_arrivo", resourceCulture);
            }
        }
        
        public static string serie_partenza {
            get {
                return ResourceManager.GetString("serie_partenza", resourceCulture);
            }
        }
        
        public static string sincro_risultati {
            get {
                return ResourceManager.GetString("sincro_risultati", resourceCulture);
            }
        }
        
        public static string socioclub {
            get {
                return ResourceManager.GetString("socioclub", resourceCulture);
            }
        }
        
        public static string squadre_miste_scorrere {
            get {
                return ResourceManager.GetString("squadre_miste_scorrere", resourceCulture);
            }
        }
        
        public static string squadre_note {
            get {
                return ResourceManager.GetString("squadre_note", resourceCulture);
            }
        }
        
        public static string Standby_monitor {
            get {
                return ResourceManager.GetString("Standby_monitor", resourceCulture);
            }
        }
        
        public static string statino_medals {
            get {
                return ResourceManager.GetString("statino_medals", resourceCulture);
            }
        }
        
        /// <summary>
        /// The tab_FG keys cover 1, 2, 4 to 8, 10 to 16, 51 and 52, with no tab_FG3 or tab_FG9.
        /// tab_FG51 and tab_FG52 are standalone keys and sit after tab_FG5 because of text
        /// ordering.
        /// </summary>
        public static string tab_FG1 {
            get {
                return ResourceManager.GetString("tab_FG1", resourceCulture);
            }
        }
        
        public static string tab_FG10 {
            get {
                return ResourceManager.GetString("tab_FG10", resourceCulture);
            }
        }
        
        public static string tab_FG11 {
            get {
                return ResourceManager.GetString("tab_FG11", resourceCulture);
            }
        }
        
        public static string tab_FG12 {
            get {
                return ResourceManager.GetString("tab_FG12", resourceCulture);
            }
        }
        
        public static string tab_FG13 {
            get {
                return ResourceManager.GetString("tab_FG13", resourceCulture);
            }
        }
        
        public static string tab_FG14 {
            get {
                return ResourceManager.GetString("tab_FG14", resourceCulture);
            }
        }
        
        public static string tab_FG15 {
            get {
                return ResourceManager.GetString("tab_FG15", resourceCulture);
            }
        }
        
        public static string tab_FG16 {
            get {
                return ResourceManager.GetString("tab_FG16", resourceCulture);
            }
        }
        
        public static string tab_FG2 {
            get {
                return ResourceManager.GetString("tab_FG2", resourceCulture);
            }
        }
        
        public static string tab_FG4 {
            get {
                return ResourceManager.GetString("tab_FG4", resourceCulture);
            }
        }
        
        public static string tab_FG5 {
            get {
                return ResourceManager.GetString("tab_FG5", resourceCulture);
            }
        }
        
        /// <summary>
        /// tab_FG51 follows tab_FG5 in text order; it is not part of the 1 to 16 run.
        /// </summary>
        public static string tab_FG51 {
            get {
                return ResourceManager.GetString("tab_FG51", resourceCulture);
            }
        }
        
        public static string tab_FG52 {
            get {
                return ResourceManager.GetString("tab_FG52", resourceCulture);
            }
        }
        
        public static string tab_FG6 {
            get {
                return ResourceManager.GetString("tab_FG6", resourceCulture);
            }
        }
        
        public static string tab_FG7 {
            get {
                return ResourceManager.GetString("tab_FG7", resourceCulture);
            }
        }
        
        public static string tab_FG8 {
            get {
                return ResourceManager.GetString("tab_FG8", resourceCulture);
            }
        }
        
        /// <summary>
        /// tab_FGS_risoluzione is a standalone key after the numbered run.
        /// </summary>
        public static string tab_FGS_risoluzione {
            get {
                return ResourceManager.GetString("tab_FGS_risoluzione", resourceCulture);
            }
        }
        
        public static string tessera_scaduta {
            get {
                return ResourceManager.GetString("tessera_scaduta", resourceCulture);
            }
        }
        
        public static string tipo_stampante {
            get {
                return ResourceManager.GetString("tipo_stampante", resourceCulture);
            }
        }
        
        /// <summary>
        /// tiratore_max_reiscritto and tiratore_max_reiscritto1 are two keys; the numbered one is
        /// resolved on its own.
        /// </summary>
        public static string tiratore_aggiorna_cat_qua {
            get {
                return ResourceManager.GetString("tiratore_aggiorna_cat_qua", resourceCulture);
            }
        }
        
        public static string tiratore_max_reiscritto {
            get {
                return ResourceManager.GetString("tiratore_max_reiscritto", resourceCulture);
            }
        }
        
        public static string tiratore_max_reiscritto1 {
            get {
                return ResourceManager.GetString("tiratore_max_reiscritto1", resourceCulture);
            }
        }
        
        /// <summary>
        /// The tool_ keys are independent entries with no numbering.
        /// </summary>
        public static string tool_code_ag5 {
            get {
                return ResourceManager.GetString("tool_code_ag5", resourceCulture);
            }
        }
        
        public static string tool_enable_ag5 {
            get {
                return ResourceManager.GetString("tool_enable_ag5", resourceCulture);
            }
        }
        
        public static string tool_enable_alive {
            get {
                return ResourceManager.GetString("tool_enable_alive", resourceCulture);
            }
        }
        
        public static string tool_enable_da_ag5 {
            get {
                return ResourceManager.GetString("tool_enable_da_ag5", resourceCulture);
            }
        }
        
        public static string tool_ip_multitask {
            get {
                return ResourceManager.GetString("tool_ip_multitask", resourceCulture);
            }
        }
        
        public static string tool_nome_ag5 {
            get {
                return ResourceManager.GetString("tool_nome_ag5", resourceCulture);
            }
        }
        
        public static string tool_panel_ag5 {
            get {
                return ResourceManager.GetString("tool_panel_ag5", resourceCulture);
            }
        }
        
        public static string tool_porta_multitask {
            get {
                return ResourceManager.GetString("tool_porta_multitask", resourceCulture);
            }
        }
        
        public static string tool_salva_cfg {
            get {
                return ResourceManager.GetString("tool_salva_cfg", resourceCulture);
            }
        }
        
        public static string tool_usb_update {
            get {
                return ResourceManager.GetString("tool_usb_update", resourceCulture);
            }
        }
        
        public static string tool_usb_write {
            get {
                return ResourceManager.GetString("tool_usb_write", resourceCulture);
            }
        }
        
        /// <summary>
        /// update_aggiorna1 to update_aggiorna5 form an unbroken run; update_errore and
        /// update_errore1 follow as a separate pair.
        /// </summary>
        public static string update_aggiorna1 {
            get {
                return ResourceManager.GetString("update_aggiorna1", resourceCulture);
            }
        }
        
        public static string update_aggiorna2 {
            get {
                return ResourceManager.GetString("update_aggiorna2", resourceCulture);
            }
        }
        
        public static string update_aggiorna3 {
            get {
                return ResourceManager.GetString("update_aggiorna3", resourceCulture);
            }
        }
        
        public static string update_aggiorna4 {
            get {
                return ResourceManager.GetString("update_aggiorna4", resourceCulture);
            }
        }
        
        public static string update_aggiorna5 {
            get {
                return ResourceManager.GetString("update_aggiorna5", resourceCulture);
            }
        }
        
        public static string update_errore {
            get {
                return ResourceManager.GetString("update_errore", resourceCulture);
            }
        }
        
        public static string update_errore1 {
            get {
                return ResourceManager.GetString("update_errore1", resourceCulture);
            }
        }
        
        /// <summary>
        /// Four USB_ keys in uppercase, distinct from the chip_USB_ keys earlier.
        /// </summary>
        public static string USB_connessa {
            get {
                return ResourceManager.GetString("USB_connessa", resourceCulture);
            }
        }
        
        public static string USB_disconnessa {
            get {
                return ResourceManager.GetString("USB_disconnessa", resourceCulture);
            }
        }
        
        public static string USB_error {
            get {
                return ResourceManager.GetString("USB_error", resourceCulture);
            }
        }
        
        public static string USB_pacchetti {
            get {
                return ResourceManager.GetString("USB_pacchetti", resourceCulture);
            }
        }
        
        public static string variabile {
            get {
                return ResourceManager.GetString("variabile", resourceCulture);
            }
        }
        
        /// <summary>
        /// Three wifi_ keys, each resolved independently.
        /// </summary>
        public static string wifi_alert {
            get {
                return ResourceManager.GetString("wifi_alert", resourceCulture);
            }
        }
        
        public static string wifi_squad_locale {
            get {
                return ResourceManager.GetString("wifi_squad_locale", resourceCulture);
            }
        }
        
        public static string wifi_squad_remota {
            get {
                return ResourceManager.GetString("wifi_squad_remota", resourceCulture);
            }
        }
        
        /// <summary>
        /// The wizard_listino keys exist only for 1, 2, 3, 4, 7, 9, 11, 13, 14 and 17; any other
        /// number passed to ResourceManager.GetString under this prefix returns null.
        /// </summary>
        public static string wizard_listino1 {
            get {
                return ResourceManager.GetString("wizard_listino1", resourceCulture);
            }
        }
        
        public static string wizard_listino11 {
            get {
                return ResourceManager.GetString("wizard_listino11", resourceCulture);
            }
        }
        
        public static string wizard_listino13 {
            get {
                return ResourceManager.GetString("wizard_listino13", resourceCulture);
            }
        }
        
        public static string wizard_listino14 {
            get {
                return ResourceManager.GetString("wizard_listino14", resourceCulture);
            }
        }
        
        public static string wizard_listino17 {
            get {
                return ResourceManager.GetString("wizard_listino17", resourceCulture);
            }
        }
        
        public static string wizard_listino2 {
            get {
                return ResourceManager.GetString("wizard_listino2", resourceCulture);
            }
        }
        
        public static string wizard_listino3 {
            get {
                return ResourceManager.GetString("wizard_listino3", resourceCulture);
            }
        }
        
        public static string wizard_listino4 {
            get {
                return ResourceManager.GetString("wizard_listino4", resourceCulture);
            }
        }
        
        public static string wizard_listino7 {
            get {
                return ResourceManager.GetString("wizard_listino7", resourceCulture);
            }
        }
        
        public static string wizard_listino9 {
            get {
                return ResourceManager.GetString("wizard_listino9", resourceCulture);
            }
        }
    }
}
