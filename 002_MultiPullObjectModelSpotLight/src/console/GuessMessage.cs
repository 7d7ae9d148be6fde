/*
 * Plain data holder with three settable properties and no behaviour.
 */
using System;

namespace MultiPullObjectModelSpotLight.console{
    public class GuessMessage{
        public string message_name {get;set;}
        public DateTime eta {get;set;}
        public int queue_size {get;set;}
    }
}
