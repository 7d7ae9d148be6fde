/*
 * Converts RemoteMessage objects to and from a fixed 40-byte frame, and decides which messages and
 * byte arrays fit that frame. RmToSrm builds an 8-byte header from a copy of SRM_PATTERN_WRITE,
 * putting the monitor number in byte 1, the content type in byte 6 and the command code in byte 7.
 * The payload starts at byte 8. SrmToRm reads the type, code and payload back from the same
 * offsets. Only the gathering, storyboard and layout commands carry a payload: a space-padded
 * 20-character ASCII name, or one digit taken from LAYOUT_DICTONARY.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using MultiPullObjectModelSpotLight.model;
using MultiPullObjectModelSpotLight.console;
using RemoteMessageContentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType;

namespace MultiPullObjectModelSpotLight.helpers
{
    public static class SmartRemoteMessage
    {

        public static byte[] SRM_PATTERN_READ = new byte[] { 0x00, 0x17, 0x00, 0x00, 0x00, 0x00, 0x00, 0x00 }; //pattern di lettura della smart remote message
        public static byte[] SRM_PATTERN_WRITE = new byte[] { 0x17, 0x00, 0x00, 0x00, 0x00, 0x00, 0x00, 0x00 }; //pattern di scrittura della smart remote message

        /// <summary>
        /// These copy the status and command codes as consts, which lets them serve as case labels
        /// in the switches below.
        /// </summary>
        public const uint CONNECT = RemoteMonitorStatus.CONNECT;
        public const uint STANDBY = RemoteMonitorStatus.STANDBY;
        public const uint ONLINE = RemoteMonitorStatus.ONLINE;
        public const uint DISCONNECT = RemoteMonitorStatus.DISCONNECT;
        public const uint RESET = RemoteMonitorStatus.RESET;
        public const uint SHOOTHER_FORWARD = RemoteMonitorCommand.SHOOTHER_FORWARD;
        public const uint SHOOTHER_BACKWARD = RemoteMonitorCommand.SHOOTHER_BACKWARD;
        public const uint EXEC_MESSAGE_GATHERING = RemoteMonitorCommand.EXEC_MESSAGE_GATHERING;
        public const uint START_LIVECAM_JVC = RemoteMonitorCommand.START_LIVECAM_JVC;
        public const uint STOP_LIVECAM_JVC = RemoteMonitorCommand.STOP_LIVECAM_JVC;
        public const uint EXEC_STORYBOARD = RemoteMonitorCommand.EXEC_STORYBOARD;
        public const uint SETUP_LAYOUT = RemoteMonitorCommand.SETUP_LAYOUT;

        //dizionario OSD - scoreboard
        public static Dictionary<string, string> LAYOUT_DICTONARY = new Dictionary<string, string>{
            {"BANNER","0"},
            {"FINAL","1"},
            {"ODT","2"},
            {"RANKING","3"},
            {"SHOOTHERINFO_NEW","4"},
            {"SHOOTHERINFO","5"},
            {"TIME","6"},
            {"VIDEO","7"},
            {"WINNER","8"},
            {"WORKOUT","9"},
        };

        /// <summary>
        /// monitorip must be a decimal string from 0 to 255, because Convert.ToByte parses it.
        /// rm.code must also fit in a byte, or Convert.ToByte throws OverflowException.
        /// </summary>
        public static byte[] RmToSrm(RemoteMessage rm, string monitorip)
        {
            byte[] SRM = new byte[40];

            SRM_PATTERN_WRITE.CopyTo(SRM, 0);
            SRM[1] = Convert.ToByte(monitorip);
            SRM[SRM_PATTERN_WRITE.Length - 2] = Convert.ToByte(rm.contentType);
            SRM[SRM_PATTERN_WRITE.Length - 1] = Convert.ToByte(rm.code);

            switch (rm.code)
            {
                case EXEC_MESSAGE_GATHERING: //gathering
                    string gatheringName = (string)RemoteMessageContentType.deserializedGenObject(rm.content);
                    // PadRight only lengthens. A name of up to 20 characters fills bytes 8 to 27,
                    // and a longer name is written whole. A name over 32 characters no longer fits
                    // the 40-byte array, so CopyTo throws. Non-ASCII characters are encoded as
                    // '?'.
                    gatheringName = gatheringName.PadRight(20, ' ');
                    Encoding.ASCII.GetBytes(gatheringName).CopyTo(SRM, SRM_PATTERN_WRITE.Length);
                    break;
                case EXEC_STORYBOARD: //storyboard
                    string storyboardName = (string)RemoteMessageContentType.deserializedGenObject(rm.content);
                    storyboardName = storyboardName.PadRight(20, ' ');
                    Encoding.ASCII.GetBytes(storyboardName).CopyTo(SRM, SRM_PATTERN_WRITE.Length);
                    break;
                case SETUP_LAYOUT: //layout
                    string layoutName = (string)RemoteMessageContentType.deserializedGenObject(rm.content);
                    string layoutnumber = null;
                    // An unknown layout name leaves the payload bytes at their initial value,
                    // while the header still carries SETUP_LAYOUT.
                    if (LAYOUT_DICTONARY.ContainsKey(layoutName.ToUpper()))
                    {
                        layoutnumber = LAYOUT_DICTONARY[layoutName.ToUpper()];
                        Encoding.ASCII.GetBytes(layoutnumber).CopyTo(SRM, SRM_PATTERN_WRITE.Length);
                    }
                    break;
            }

            return SRM;
        }

        /// <summary>
        /// Bytes 0 to 5 are not read, so the monitor number is dropped. SRM_PATTERN_READ has the
        /// same length of 8 as the write pattern, so the offsets match RmToSrm. A name payload
        /// needs at least 28 bytes in the array. Codes without a case leave content unset.
        /// </summary>
        public static RemoteMessage SrmToRm(byte[] SRM)
        {
            //assumiamo sia una srm equivalente
            RemoteMessage rm = new RemoteMessage();

            rm.contentType = SRM[SRM_PATTERN_READ.Length - 2];
            rm.code = SRM[SRM_PATTERN_READ.Length - 1];

            switch (rm.code)
            {
                case EXEC_MESSAGE_GATHERING: //gathering
                    string gathering = Encoding.ASCII.GetString(SRM, SRM_PATTERN_READ.Length, 20).Trim();
                    rm.content = RemoteMessageContentType.serializedGenObject(gathering);
                    break;
                case EXEC_STORYBOARD: //storyboard
                    string storyboard = Encoding.ASCII.GetString(SRM, SRM_PATTERN_READ.Length, 20).Trim();
                    rm.content = RemoteMessageContentType.serializedGenObject(storyboard);
                    break;
                case SETUP_LAYOUT: //layout
                    string layoutNumber = Encoding.ASCII.GetString(SRM, SRM_PATTERN_READ.Length, 1).Trim();

                    // A digit with no entry yields the default pair, whose Key is null, and that
                    // null is what gets serialized.
                    var layoutName = LAYOUT_DICTONARY.FirstOrDefault(x => x.Value == layoutNumber).Key;

                    rm.content = RemoteMessageContentType.serializedGenObject(layoutName);
                    break;
            }

            return rm;
        }

        /// <summary>
        /// Any code that is not listed returns false. For SETUP_LAYOUT, only names that RmToSrm can
        /// encode, meaning those present in LAYOUT_DICTONARY ignoring case, qualify.
        /// </summary>
        public static bool isSrmRemoteMessage(RemoteMessage rm)
        {
            switch (rm.code)
            { 
                case CONNECT:
                case STANDBY :
                case ONLINE :
                case DISCONNECT:
                case RESET:
                case SHOOTHER_FORWARD:
                case SHOOTHER_BACKWARD :
                case EXEC_MESSAGE_GATHERING :
                case START_LIVECAM_JVC:
                case STOP_LIVECAM_JVC:
                case EXEC_STORYBOARD :
                    return true;
                case SETUP_LAYOUT:
                    string layoutName = (string) RemoteMessageContentType.deserializedGenObject(rm.content);
                    if (LAYOUT_DICTONARY.ContainsKey(layoutName.ToUpper()))
                    {
                        return true;
                    }
                    break;
            }
            return false;
        }

        /// <summary>
        /// Only bytes 2 to 5 are compared with SRM_PATTERN_READ; bytes 0 and 1 and the type and
        /// code in bytes 6 and 7 are ignored. An array shorter than 6 bytes compares only the bytes
        /// it has, so one of 2 bytes or fewer returns true.
        /// </summary>
        public static bool isSrmRemoteMessage(byte[] SRM)
        {
            byte[] received = SRM.Skip(2).Take(4).ToArray();
            byte[] expected = SRM_PATTERN_READ.Skip(2).Take(4).ToArray(); 
            for (int i=0;i<received.Length; i++)
            {
                if (received[i] != expected[i]) return false;
            }
            return true;
        }
    }
}
