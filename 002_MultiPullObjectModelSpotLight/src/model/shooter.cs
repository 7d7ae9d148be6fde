using System;

namespace MultiPullObjectModelSpotLight.model
{
    /// <summary>
    /// A shooter to show by ISSF profile: the ISSF id and the profile code (e.g. "SK125W").
    /// </summary>
    [Serializable]
    public class shooter
    {
        public string ISSF_ID { get; set; }
        public string INFO_FED { get; set; }
    }

    /// <summary>
    /// A shooter slide that a monitor can show: the ISSF id and the slide's name.
    /// </summary>
    [Serializable]
    public class ShuttleShooterInfo
    {
        public string issf_id { get; set; }
        public string name { get; set; }
    }
}
