using System;

namespace MultiPullObjectModelSpotLight.model
{
    /// <summary>
    /// One entry of the day's order of shooting: a squad on a field, its nations and start time.
    /// </summary>
    [Serializable]
    public class Odt
    {
        public int pos { get; set; }
        public int campo { get; set; }
        public string serie { get; set; }
        public string desgara { get; set; }
        public string naz1 { get; set; }
        public string naz2 { get; set; }
        public string naz3 { get; set; }
        public string naz4 { get; set; }
        public string naz5 { get; set; }
        public string naz6 { get; set; }
        public int squadra { get; set; }
        public string orario { get; set; }
    }
}
