namespace MultiPullMessage.db
{
    /// <summary>
    /// Classe che contiene liste di attori che possono scambiarsi messaggi
    /// e di classi di messaggi
    /// </summary>
    public partial class DbMessages
    {
        /// <summary>
        /// inizializzatore della lista degli attori
        /// </summary>
        private void ActorsFactory()
        {
            // Keys are the actor codes carried in messages, numbered 0 to 8 with no gaps. Dictionary.Add
            // throws on a duplicate key, so this factory must run only once per instance.
            actors.Add(0, "Centralina on-field");
            actors.Add(1, "Concentratore Dati CD");
            actors.Add(2, "StoryBoard su Tab Remoto Grafico");
            actors.Add(3, "Raspberry on-field Monitor Singolo");
            actors.Add(4, "MultiPull MP");
            actors.Add(5, "Raspberry Monitor di sala");
            actors.Add(6, "AG5-W Macchina carica chip");
            actors.Add(7, "RU Raspberry Macchina carica chip");
            actors.Add(8, "AG2-W prenota chip, gestisce helice da campo");
        }

        /// <summary>
        /// inizializzatore della lista delle classi di messaggi
        /// </summary>
        private void MessageClassFactory()
        {
            // Key -1 is a catch-all "All Class" entry, kept apart from the real classes that run
            // from 0 upward. A lookup over real classes only must skip it.
            message_class.Add(-1, "All Class");
            message_class.Add(0, "Messaggi da Centralina sul Campo verso Rasberry sul campo (Monitor Singolo) oppure verso CD oppure verso Remoto su Tab_grafico");
            message_class.Add(1, "Messaggi da CD verso Rasberry sul campo (Monitor Singolo) oppure verso Remoto su Tab_grafico");
            message_class.Add(2, "SOLO HARDWARE Da CD verso NO Rasberry/Mon singolo su campo/SI tab remoto grafico");
            message_class.Add(3, "Messaggi da Concentratore Dati verso Multi-Pull");
            message_class.Add(4, "Messaggi da CD verso Rasberry su monitor di sala a 1-4-6 campi");
            message_class.Add(5, "Messaggi di ritorno Compak online da Rasberry sul Campo a CD");
            // Classes 6 and 7 form a request/reply pair between actors 6 (AG5-W) and 7 (RU).
            message_class.Add(6, "Messaggi da AG5-W a RU");
            message_class.Add(7, "Messaggi da RU a AG5-W");
        }
    }
}
