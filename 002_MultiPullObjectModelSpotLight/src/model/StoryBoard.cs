using System;
using System.Collections.Generic;

namespace MultiPullObjectModelSpotLight.model
{
    /// <summary>
    /// A named storyboard: the message gatherings a monitor plays in turn.
    /// </summary>
    [Serializable]
    public class StoryBoard
    {
        public string name { get; set; }
        public List<MessageGathering> rgathering { get; set; }
    }

    /// <summary>
    /// A named group of remote messages that a monitor runs together (one slide).
    /// </summary>
    [Serializable]
    public class MessageGathering
    {
        public string name { get; set; }
        public List<RemoteMessage> rmessage { get; set; }
    }

    /// <summary>
    /// Where a message stands in a gathering, and the message to put in its place.
    /// </summary>
    [Serializable]
    public class MessageGatheringItem
    {
        public int indexMessageToReplace { get; set; }
        public string nameOfGathering { get; set; }
        public RemoteMessage rmessageToReplace { get; set; }
    }
}
