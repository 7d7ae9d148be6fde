using System;
using System.Drawing;

namespace MultiPullObjectModelSpotLight.model
{
    /// <summary>
    /// One finalist's row of a running final.
    /// </summary>
    [Serializable]
    public class FinalModel
    {
        public string nominativo { get; set; }
        public int posizione { get; set; }
        public Image bandiera { get; set; }
        /// <summary>Text: blank rows carry "".</summary>
        public string totale { get; set; }
        /// <summary>Five targets, ";" and the blink value, e.g. "10110;1".</summary>
        public string stringa_5_piattelli { get; set; }
        public string titolo_finale { get; set; }
        /// <summary>The targets shown, e.g. "11 - 15".</summary>
        public string piattelli_vista { get; set; }
        public int tipo_gara { get; set; }
        public string categoria { get; set; }
    }
}
