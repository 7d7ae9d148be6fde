/*
 * A serializable record of one ranking entry: the group code and name, the shooter's name, nation
 * and bib, place and rank, eight fixed series scores with their total, the event description,
 * target count and competition type, and head_serie, a semicolon-separated text that labels the
 * series columns.
 */
using System;

namespace MultiPullObjectModelSpotLight.model
{
    /// <summary>
    /// One row of a ranking shown on a monitor.
    /// </summary>
    [Serializable]
    public class Ranking
    {
        public int cod_gruppo { get; set; }
        public string gruppo { get; set; }
        public string nome { get; set; }
        public int posizione { get; set; }
        public int rank { get; set; }
        public int pettorale { get; set; }
        public int serie1 { get; set; }
        public int serie2 { get; set; }
        public int serie3 { get; set; }
        public int serie4 { get; set; }
        public int serie5 { get; set; }
        public int serie6 { get; set; }
        public int serie7 { get; set; }
        public int serie8 { get; set; }
        /// <summary>Series numbers shown as column heads, e.g. "1;2;3;4;5".</summary>
        public string head_serie { get; set; }
        public int totale { get; set; }
        public string desgara { get; set; }
        public int n_piattelli { get; set; }
        public int tipo_gara { get; set; }
        public string nazione { get; set; }
    }
}
