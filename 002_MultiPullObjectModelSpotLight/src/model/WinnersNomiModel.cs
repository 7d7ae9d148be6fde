using System;

namespace MultiPullObjectModelSpotLight.model
{
    /// <summary>
    /// The top three of a group, for the award screen.
    /// </summary>
    [Serializable]
    public class WinnersNomiModel
    {
        public string desgara { get; set; }
        public string disciplina { get; set; }
        public string _nome1 { get; set; }
        public string _nome2 { get; set; }
        public string _nome3 { get; set; }
        public string _naz1 { get; set; }
        public string _naz2 { get; set; }
        public string _naz3 { get; set; }
    }
}
