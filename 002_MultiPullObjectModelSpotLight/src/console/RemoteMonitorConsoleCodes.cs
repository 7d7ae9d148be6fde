/*
 * Defines the numeric codes shared between the console and remote monitors: content types of a
 * RemoteMessage, monitor commands, add-monitor results with the socket port, and monitor states.
 * RemoteMessageContentType also turns a RemoteMessage or any object into BinaryFormatter bytes and
 * back. On the way back, a private binder checks each type named in the stream against an
 * allow-list and throws for any other. TIDMessage and TIDGatheringMessage are plain holders for
 * numbered byte pieces grouped under one TID.
 */
namespace MultiPullObjectModelSpotLight.console
{
    using System;
    using System.Collections.Generic;

    public static class RemoteMessageContentType
    {
        /// <summary>
        /// NOTHING takes 15, between WINNERS_LIST (14) and SHOOTHERS_FINAL (16), so a new content
        /// type must not reuse 15.
        /// </summary>
        public const int NOTHING = 15;

        /// <summary>
        /// Il Monitor dovrà visualizzare un texture mhtml
        /// </summary>
        public const int MHTML = 0;

        /// <summary>
        /// Il Monitor dovrà visulizzare una immagine snapshot
        /// </summary>
        public const int JPG_SNAPSHOT = 1;

        public const int EXCEPTION = 3;
        public const int TEXT = 4;
        public const int SCREEN_INFO = 5;
        public const int SHOOTHER_LIST = 6;
        public const int RANKING_LIST = 7;
        public const int FINAL_LIST = 8;
        public const int STORYBOARD = 9;
        public const int MESSAGE_GATHERING_ITEM = 10;
        public const int ODT_LIST = 11;
        public const int VIDEO_FILE = 12;
        public const int WORKOUT_NOMI = 13;
        public const int WINNERS_LIST = 14;
        public const int SHOOTHERS_FINAL = 16;

        private sealed class RemoteTypeBinder : System.Runtime.Serialization.SerializationBinder
        {
            /// <summary>
            /// Open generic definitions accepted as the outer type of a closed generic. The two
            /// EqualityComparer entries add the open definition of the default comparer's runtime
            /// type, so the comparer a serialized Dictionary carries can also be bound.
            /// </summary>
            private static readonly Type[] AllowedGenerics = new Type[]
            {
                typeof(List<>), typeof(Dictionary<,>), typeof(KeyValuePair<,>), typeof(Nullable<>),
                EqualityComparer<string>.Default.GetType().GetGenericTypeDefinition(),
                EqualityComparer<object>.Default.GetType().GetGenericTypeDefinition()
            };

            /// <summary>
            /// Resolves the name as "typeName, assemblyName" without throwing. A type that cannot
            /// be found (null) and a found type that IsAllowed rejects both end in the same
            /// SerializationException, which stops Deserialize.
            /// </summary>
            public override Type BindToType(string assemblyName, string typeName)
            {
                Type t = Type.GetType(typeName + ", " + assemblyName, false);
                if (t == null || !IsAllowed(t))
                    throw new System.Runtime.Serialization.SerializationException("Tipo non consentito: " + typeName);
                return t;
            }

            /// <summary>
            /// Checks recursively. For example, List&lt;string&gt;[] reduces to List&lt;string&gt;;
            /// its definition List&lt;&gt; is in AllowedGenerics and its argument string is
            /// allowed, so the result is true. A closed generic is handled before the assembly
            /// test, so its arguments are checked even when the generic type itself comes from the
            /// model assembly.
            /// </summary>
            private static bool IsAllowed(Type t)
            {
                if (t.IsArray) return IsAllowed(t.GetElementType());
                if (t.IsGenericType && !t.IsGenericTypeDefinition)
                {
                    if (!IsAllowed(t.GetGenericTypeDefinition())) return false;
                    foreach (Type a in t.GetGenericArguments())
                        if (!IsAllowed(a)) return false;
                    return true;
                }
                // Every type from the assembly of RemoteMessage or of Message is accepted without
                // further checks.
                if (t.Assembly == typeof(MultiPullObjectModelSpotLight.model.RemoteMessage).Assembly || t.Assembly == typeof(MultiPullMessage.model.Message).Assembly) return true;
                return t.IsPrimitive || t.IsEnum || t == typeof(string) || t == typeof(decimal) || t == typeof(DateTime)
                    || t == typeof(DateTimeOffset) || t == typeof(TimeSpan) || t == typeof(Guid) || Array.IndexOf(AllowedGenerics, t) >= 0
                    || t == typeof(System.Drawing.Rectangle) || t == typeof(System.Drawing.Bitmap);
            }
        }

        /// <summary>
        /// Returns null for a null message rather than an empty array. No binder is set here,
        /// because the binder only filters when reading.
        /// </summary>
        public static byte[] serializedMsg(MultiPullObjectModelSpotLight.model.RemoteMessage rm)
        {
            System.Runtime.Serialization.Formatters.Binary.BinaryFormatter formatter = new System.Runtime.Serialization.Formatters.Binary.BinaryFormatter();
            System.IO.MemoryStream ms = new System.IO.MemoryStream();
            if (rm == null) return null;
            formatter.Serialize(ms, rm);
            return ms.ToArray();
        }
        /// <summary>
        /// Buffer.BlockCopy copies the raw bits, so -1 becomes 255 and -128 becomes 128, while 0 to
        /// 127 stay the same. A null array throws at signed.Length.
        /// </summary>
        public static byte[] UnsignedBytesFromSignedBytes(sbyte[] signed)
        {
            Byte[] theUnSignedBytes = new Byte[signed.Length];
            Buffer.BlockCopy(
                signed, 0, theUnSignedBytes, 0, signed.Length);
            return theUnSignedBytes;
        }
        /// <summary>
        /// Same as serializedMsg, but for any object. Its type must be serializable, and reading
        /// the bytes back only works if every type inside passes RemoteTypeBinder.
        /// </summary>
        public static byte[] serializedGenObject(object rm)
        {
            System.Runtime.Serialization.Formatters.Binary.BinaryFormatter formatter = new System.Runtime.Serialization.Formatters.Binary.BinaryFormatter();
            System.IO.MemoryStream ms = new System.IO.MemoryStream();
            if (rm == null) return null;
            formatter.Serialize(ms, rm);
            return ms.ToArray();
        }

        /// <summary>
        /// Copies the bytes into a fresh stream and reads one object graph through
        /// RemoteTypeBinder. A null array throws at bytes.Length.
        /// </summary>
        public static object deserializedGenObject(byte[] bytes)
        {
            System.IO.MemoryStream memStream = new System.IO.MemoryStream();
            System.Runtime.Serialization.Formatters.Binary.BinaryFormatter formatter = new System.Runtime.Serialization.Formatters.Binary.BinaryFormatter();
            memStream.Write(bytes, 0, bytes.Length);
            // Writing leaves the position at the end. Without rewinding, Deserialize would start
            // there and find no data.
            memStream.Seek(0, System.IO.SeekOrigin.Begin);

            formatter.Binder = new RemoteTypeBinder();
            return formatter.Deserialize(memStream);
        }
        /// <summary>
        /// Same path as deserializedGenObject. If the root object is some other allowed type, the
        /// final cast throws InvalidCastException.
        /// </summary>
        public static MultiPullObjectModelSpotLight.model.RemoteMessage deserializedMsg(byte[] bytes)
        {
            System.IO.MemoryStream memStream = new System.IO.MemoryStream();
            System.Runtime.Serialization.Formatters.Binary.BinaryFormatter formatter = new System.Runtime.Serialization.Formatters.Binary.BinaryFormatter();
            memStream.Write(bytes, 0, bytes.Length);
            memStream.Seek(0, System.IO.SeekOrigin.Begin);

            formatter.Binder = new RemoteTypeBinder();
            return (MultiPullObjectModelSpotLight.model.RemoteMessage)formatter.Deserialize(memStream);
        }
    }

    /// <summary>
    /// Holds the TIDMessage pieces collected under one TID, with a count in totalPacket and a
    /// DateTime in age. Nothing shown here fills, orders or checks them.
    /// </summary>
    public class TIDGatheringMessage
    {
        public Int16 TID { get; set; }
        public Int16 totalPacket { get; set; }
        public List<TIDMessage> messagges { get; set; }
        public DateTime age { get; set; }
    }

    public class TIDMessage
    {
        public Int16 index { get; set; }
        public byte[] body { get; set; }
    }

    public static class RemoteMonitorCommand
    {
        /// <summary>
        /// Command codes run without gaps from 0x0a (10) to 0x29 (41), 32 values in all, so a new
        /// command would naturally take 0x2a.
        /// </summary>
        public const uint SETUP_LAYOUT = 0x0a;
        public const uint SETUP_SIZE = 0x0b;
        public const uint SHOOTHER_SEND_LIST = 0x0c;
        public const uint SHOOTHER_FORWARD = 0x0d;
        public const uint SHOOTHER_BACKWARD = 0x0e;
        public const uint BANNER_SEND_IMAGE = 0x0f;

        public const uint SEND_RANKING = 0x10;
        public const uint SEND_FINAL = 0x11;
        public const uint SEND_STORYBOARD = 0x12;

        public const uint EXEC_MESSAGE_GATHERING = 0x13;
        public const uint REPLACE_ELEMENT_MESSAGE_GATHERING = 0x14;

        public const uint ONLINE_EXPLICIT_TIMED_MESSAGE_GATHERING = 0x15;
        public const uint ONLINE_LAYOUT_TIMED_MESSAGE_GATHERING = 0x16;

        public const uint SETUP_RANKING_INITIAL_TIMER = 0x17;
        public const uint SETUP_RANKING_FINAL_TIMER = 0x18;
        public const uint SETUP_SHOOTHER_MAX_BEST_ACHIEVEMENT_RANKING = 0x19;

        public const uint SETUP_ODT_INITIAL_TIMER = 0x1a;
        public const uint SETUP_ODT_FINAL_TIMER = 0x1b;

        public const uint SEND_ODT = 0x1c;

        public const uint SEND_TIME_MATCHTITLE = 0x1d;
        public const uint SEND_VIDEO = 0x1e;

        public const uint SETUP_VIDEO_FPS = 0x1f;

        public const uint ONLINE_LAYOUT_DUMMY = 0x20;

        public const uint START_LIVECAM_JVC = 0x21;
        public const uint STOP_LIVECAM_JVC = 0x22;

        public const uint SEND_WORKOUT = 0x23;
        public const uint SEND_WINNERS = 0x24;

        public const uint EXEC_STORYBOARD = 0x25;
        public const uint RESUME_TIMER_WORKOUT = 0x26;

        public const uint SEND_SHOOTHERS_FINAL = 0x27;
        public const uint SEND_HEAD_STRING_FINAL = 0x28;
        public const uint SWITCH_WORKOUT_LAYOUT = 0x29;
    }

    public static class RemoteMonitorConsoleCodes
    {
        public const int SOCKET_PORT = 2345;

        /// <summary>
        /// Result codes for adding a monitor: 0 means success, and 1 to 3 give the reason for
        /// failure.
        /// </summary>
        public const int ADDMONITOR_DUPLICATE = 1;
        public const int ADDMONITOR_UNREACHABLE = 2;
        public const int ADDMONITOR_OK = 0;
        public const int ADDMONITOR_ERROR = 3;

    }

    public static class RemoteMonitorStatus
    {
        /// <summary>
        /// Status value 0x2 is not assigned, so the sequence jumps from BUSY (1) to STANDBY (3).
        /// </summary>
        public const uint CONNECT = 0x0;
        public const uint BUSY = 0x1;
        public const uint STANDBY = 0x3;
        public const uint ONLINE = 0x4;
        public const uint DISCONNECT = 0x5;
        public const uint RESET = 0x6;
    }
}
