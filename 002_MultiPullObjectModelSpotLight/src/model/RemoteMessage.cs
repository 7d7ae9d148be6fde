using System;

namespace MultiPullObjectModelSpotLight.model
{
    /// <summary>
    /// One command for a remote monitor: a code (RemoteMonitorCommand, or a RemoteMonitorStatus
    /// value), the content type (console.RemoteMessageContentType) and the BinaryFormatter form of
    /// the content. It travels by BinaryFormatter itself.
    /// </summary>
    [Serializable]
    public class RemoteMessage
    {
        public uint code { get; set; }
        public int contentType { get; set; }
        public byte[] content { get; set; }
    }

    /// <summary>
    /// Content types by the names the scoreboard screens use; the values are those of
    /// console.RemoteMessageContentType.
    /// </summary>
    public static class RemoteMessageContentType
    {
        public const int String_Object = console.RemoteMessageContentType.TEXT;
        public const int Workout_Rows = console.RemoteMessageContentType.WORKOUT_NOMI;
    }
}
