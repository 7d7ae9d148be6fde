/*
 * Event arguments that carry one received Message together with an integer campo.
 */
using System;
using MultiPullMessage.model;

namespace MultiPullMessage
{
    public class ReceiveMessageEventArgs : EventArgs
    {
        public Message message { get; set; }
        public int campo { get; set; }
    }
}
