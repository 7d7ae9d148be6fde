/*
 * Carries a final's standing as one serializable object, with six fixed finalist slots rather than
 * a list. Each slot holds the bib, position, rank, nation code, total, shoot-off flag and name.
 */
using System;

namespace MultiPullObjectModelSpotLight.model
{
    /// <summary>
    /// The six finalists, in rank order, and the competition title.
    /// </summary>
    [Serializable]
    public class shootherFinalModel
    {
        public shoothersFinalDetails shoother1 { get; set; }
        public shoothersFinalDetails shoother2 { get; set; }
        public shoothersFinalDetails shoother3 { get; set; }
        public shoothersFinalDetails shoother4 { get; set; }
        public shoothersFinalDetails shoother5 { get; set; }
        public shoothersFinalDetails shoother6 { get; set; }
        public string TitoloGara { get; set; }
    }

    [Serializable]
    public class shoothersFinalDetails
    {
        public int bib { get; set; }
        public int pos { get; set; }
        public int rank { get; set; }
        public string noc { get; set; }
        public int tot { get; set; }
        /// <summary>
        /// Links the finalist to a shooter slide by ISSF id; this is the type RemoteMonitor.Online
        /// sends as a shooter list.
        /// </summary>
        public ShuttleShooterInfo shootInfo { get; set; }
        public bool shoot_off { get; set; }
        public string name { get; set; }
    }
}
