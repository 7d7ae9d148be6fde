/*
 * Builds storyboards out of message gatherings, finds messages inside gatherings or storyboards,
 * and replaces them. The lookup methods return MessageGatheringItem records that hold a gathering
 * name, an index into that gathering's rmessage list and, in the BeforeReplace methods, the
 * replacement message. A match usually means the same code and content type. In ranking mode it
 * also means the same first group found in the deserialized Ranking list. The ReplaceRemoteMessage
 * methods change the gathering lists in place. Because gatherings are added to storyboards by
 * reference, those changes are visible through every holder of the same gathering.
 */
using MultiPullObjectModelSpotLight.model;
using MultiPullObjectModelSpotLight.console;
using RemoteMessageContentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType;
using System;
using System.Collections.Generic;
using System.Linq;

namespace MultiPullObjectModelSpotLight.helpers
{
    public static class StoryBoardManager
    {
        /// <summary>
        /// 20 is the same width as the name field that SmartRemoteMessage.RmToSrm writes for
        /// gathering and storyboard names.
        /// </summary>
        public const int SB_MG_NAME_MAX_LENGTH = 20;

        /// <summary>
        /// Returns null rather than an empty list when the input is rejected or nothing matches.
        /// Codes below 0x9 are always rejected. Each item records the message's position in
        /// rmessage and leaves rmessageToReplace null.
        /// </summary>
        public static List<MessageGatheringItem> getMessageGatheringItem(MessageGathering mg, uint rmTypeMessageToFind)
        {
            List<MessageGatheringItem> list = null;
            if ((mg == null) || (rmTypeMessageToFind < 0x9)) return list;

            if (mg.rmessage == null) return list;

            for (int i = 0; i < mg.rmessage.Count(); i++)
            {
                if (mg.rmessage.ElementAt(i).code == rmTypeMessageToFind)
                {
                    if (list==null) list = new List<MessageGatheringItem>();
                    MessageGatheringItem item = new MessageGatheringItem() { indexMessageToReplace = i, nameOfGathering = mg.name, rmessageToReplace = null };
                    list.Add(item);
                }
            }
            return list;
        }

        /// <summary>
        /// Checks that a replacement at index is valid: the index must exist, and the message
        /// already there must have the same code and content type as rmNew. Any failed check
        /// returns null.
        /// </summary>
        public static MessageGatheringItem getMessageGatheringItemBeforeReplace(MessageGathering mg, RemoteMessage rmNew, int index)
        {
            if ( (mg==null) || (rmNew==null) || (index<0)) return null;

            if (mg.rmessage == null) return null;

            if (mg.rmessage.Count() - 1 < index) return null;

            if (mg.rmessage.ElementAt(index).code != rmNew.code) return null;

            if (mg.rmessage.ElementAt(index).contentType != rmNew.contentType) return null;

            return new MessageGatheringItem() { nameOfGathering = mg.name, indexMessageToReplace = index, rmessageToReplace = rmNew };

        }

        /// <summary>
        /// Without ranking mode, this picks the first message with the same code and content type.
        /// In ranking mode, only SEND_RANKING messages are considered, and their content is
        /// deserialized as List&lt;Ranking&gt;.
        /// </summary>
        public static MessageGatheringItem getMessageGatheringItemBeforeReplace(MessageGathering mg, RemoteMessage rmNew, bool usedForRanking = false)
        {
            MessageGatheringItem item = null;
            if ((mg == null) || (rmNew == null)) return null;

            if (mg.rmessage == null) return null;

            if (usedForRanking)
            {
                List<Ranking> listNew = (List<Ranking>)RemoteMessageContentType.deserializedGenObject(rmNew.content);
                // Distinct().FirstOrDefault() gives the first group pair in list order; an empty
                // list gives null, and the method then returns null.
                var firstRankingNew = listNew.Select(a=> new { gruppo = a.gruppo, codice_gruppo = a.cod_gruppo }).Distinct().FirstOrDefault();

                int nexIndex = 0;
                foreach (RemoteMessage rm in mg.rmessage)
                {
                    if ((rm.code == RemoteMonitorCommand.SEND_RANKING) && (rm.contentType == rmNew.contentType))
                    {
                        //lavoro sui contenuti
                        List<Ranking> lo = (List<Ranking>)RemoteMessageContentType.deserializedGenObject(rm.content);
                        var firstRanking = lo.Select(a => new { gruppo = a.gruppo, codice_gruppo = a.cod_gruppo }).Distinct().FirstOrDefault();

                        if ((firstRankingNew != null) && (firstRanking != null) && (firstRankingNew.gruppo == firstRanking.gruppo) && (firstRankingNew.codice_gruppo == firstRanking.codice_gruppo))
                        {
                            item = new MessageGatheringItem() { nameOfGathering = mg.name, indexMessageToReplace = nexIndex, rmessageToReplace = rmNew };
                            break;
                        }
                    }
                    // The counter advances for every message, not only ranking ones, so
                    // indexMessageToReplace is the position in the full rmessage list. For
                    // example, a match behind two other messages gives index 2.
                    nexIndex++;
                }
            }
            else
            {

                int index = mg.rmessage.FindIndex(t => t.code == rmNew.code && t.contentType == rmNew.contentType);
                if (index == -1)
                {
                    return null; // non è stato trovato il messaggio da rimpiazzare
                }

                item = new MessageGatheringItem() { nameOfGathering = mg.name, indexMessageToReplace = index, rmessageToReplace = rmNew };
            }

            return item;

        }


        /// <summary>
        /// Any name longer than 20 characters makes the whole call return null. Otherwise the
        /// gathering is added by reference, not copied.
        /// </summary>
        public static StoryBoard createNewStoryBoard(MessageGathering mg, string storyboardName)
        {
            if ((mg == null) || (string.IsNullOrWhiteSpace(storyboardName))) return null;

            if (storyboardName.Length > SB_MG_NAME_MAX_LENGTH) return null;

            if (mg.name.Length > SB_MG_NAME_MAX_LENGTH) return null;

            StoryBoard newStoryBoard = new StoryBoard();
            newStoryBoard.name = storyboardName;
            newStoryBoard.rgathering = new List<MessageGathering>();
            newStoryBoard.rgathering.Add(mg);

            return newStoryBoard;
        }


        /// <summary>
        /// Unlike the single-gathering overload, gatherings with names over 20 characters are
        /// skipped silently. If every one is skipped, the storyboard has an empty rgathering list.
        /// </summary>
        public static StoryBoard createNewStoryBoard(List<MessageGathering> mgList, string storyboardName)
        {
            if ((mgList == null) || (string.IsNullOrWhiteSpace(storyboardName)) || (mgList.Count == 0)) return null;

            if (storyboardName.Length > SB_MG_NAME_MAX_LENGTH) return null;

            StoryBoard newStoryBoard = new StoryBoard();
            newStoryBoard.name = storyboardName;
            newStoryBoard.rgathering = new List<MessageGathering>();
            foreach (MessageGathering mg in mgList)
            {
                if (mg.name.Length > SB_MG_NAME_MAX_LENGTH) continue;
                newStoryBoard.rgathering.Add(mg);
            }

            return newStoryBoard;
        }

        /// <summary>
        /// Gathering names are matched ignoring case. A replaced gathering is removed and appended,
        /// so it moves to the end of the list. The same storyboard instance is changed and
        /// returned. A gathering with no messages is refused with null.
        /// </summary>
        public static StoryBoard addMessageGatheringToStoryBoard(StoryBoard sb, MessageGathering mg)
        {

            if ((sb == null) || (mg==null) || (mg.rmessage==null || mg.rmessage.Count==0)) return null;
            if (mg.name.Length > SB_MG_NAME_MAX_LENGTH) return null;

            MessageGathering mgGet = sb.rgathering.FirstOrDefault(t => t.name.ToUpper() == mg.name.ToUpper());
            if (mgGet == null)
            {
                sb.rgathering.Add(mg);
            }
            else
            {
                sb.rgathering.Remove(mgGet);
                sb.rgathering.Add(mg);
            }
            return sb;
        }

        /// <summary>
        /// This is the storyboard version of the gathering search. Indexes restart at 0 in each
        /// gathering, so nameOfGathering is needed to tell items apart. Gatherings with a null
        /// rmessage are skipped.
        /// </summary>
        public static List<MessageGatheringItem> getMessageGatheringItem(StoryBoard sb, uint rmTypeMessageToFind)
        {
            List<MessageGatheringItem> list = null;
            if ((sb == null) || (sb.rgathering == null) || (sb.rgathering.Count == 0) || (rmTypeMessageToFind < 0x9)) return list;

            foreach (MessageGathering mg in sb.rgathering)
            {
                if (mg.rmessage != null)
                {
                    for (int i = 0; i < mg.rmessage.Count(); i++)
                    {
                        if (mg.rmessage.ElementAt(i).code == rmTypeMessageToFind)
                        {
                            if (list == null) list = new List<MessageGatheringItem>();
                            MessageGatheringItem item = new MessageGatheringItem() { indexMessageToReplace = i, nameOfGathering = mg.name, rmessageToReplace = null };
                            list.Add(item);
                        }
                    }
                }
            }
            return list;
        }

        /// <summary>
        /// Here the index is range-checked, as in the gathering overload.
        /// </summary>
        public static MessageGatheringItem getMessageGatheringItemBeforeReplace(StoryBoard sb, RemoteMessage rmNew, string mgName, int index)
        {
            if ((sb == null) || (sb.rgathering == null) || (sb.rgathering.Count == 0) || (rmNew == null) || (index < 0)) return null;

            // The first gathering whose name matches ignoring case is used.
            MessageGathering mgSearch = sb.rgathering.FirstOrDefault(t => t.name.ToUpper() == mgName.ToUpper());
            if (mgSearch == null) return null;

            if ((mgSearch.rmessage == null) || (mgSearch.rmessage.Count() - 1 < index)) return null;

            if (mgSearch.rmessage.ElementAt(index).code != rmNew.code) return null;

            if (mgSearch.rmessage.ElementAt(index).contentType != rmNew.contentType) return null;

            return new MessageGatheringItem() { nameOfGathering = mgSearch.name, indexMessageToReplace = index, rmessageToReplace = rmNew };
        }

        /// <summary>
        /// After finding the named gathering (ignoring case), this delegates to the gathering
        /// overload, so ranking mode works the same way here.
        /// </summary>
        public static MessageGatheringItem getMessageGatheringItemBeforeReplace(StoryBoard sb, RemoteMessage rmNew, string mgName, bool usedForRanking = false)
        {
            if ((sb == null) || (sb.rgathering == null) || (sb.rgathering.Count == 0) || (rmNew == null)) return null;

            MessageGathering mgSearch = sb.rgathering.FirstOrDefault(t => t.name.ToUpper() == mgName.ToUpper());
            if (mgSearch == null) return null;

            return getMessageGatheringItemBeforeReplace(mgSearch, rmNew, usedForRanking);
        }

        /// <summary>
        /// Gatherings are searched in list order, and the first one with a message of the same code
        /// and content type wins. Null means there was no match anywhere.
        /// </summary>
        public static MessageGatheringItem getMessageGatheringItemBeforeReplace(StoryBoard sb, RemoteMessage rmNew)
        {
            MessageGatheringItem item = null;
            if ((sb == null) || (sb.rgathering == null) || (sb.rgathering.Count == 0) || (rmNew == null)) return null;

            foreach (MessageGathering mg in sb.rgathering)
            {
                if (mg.rmessage != null)
                {
                    int index = mg.rmessage.FindIndex(t => t.code == rmNew.code && t.contentType == rmNew.contentType);
                    if (index == -1)
                    {
                        continue; // non è stato trovato il messaggio da rimpiazzare
                    }
                    item = new MessageGatheringItem() { nameOfGathering = mg.name, indexMessageToReplace = index, rmessageToReplace = rmNew };
                    break;
                }
            }
            return item;
        }

        /// <summary>
        /// Only the first matching message is replaced. The same mg is returned whether or not
        /// anything changed, so callers cannot tell from the result whether a replacement happened.
        /// </summary>
        public static MessageGathering ReplaceRemoteMessage(MessageGathering mg, RemoteMessage rmNew)
        {
            if ((mg == null) || (mg.rmessage == null) || (mg.rmessage.Count == 0) || (rmNew == null)) return mg;

            int index = mg.rmessage.FindIndex(t => t.code == rmNew.code && t.contentType == rmNew.contentType);
            if (index == -1)
            {
                return mg; // non è stato trovato il messaggio da rimpiazzare
            }

            mg.rmessage[index] = rmNew; //sostituzione avvenuta
            return mg;
        }

        /// <summary>
        /// At most one message is replaced, in the first gathering that has a match. Null is
        /// returned only for invalid input. Otherwise sb comes back even when nothing matched.
        /// </summary>
        public static StoryBoard ReplaceRemoteMessage(StoryBoard sb, RemoteMessage rmNew)
        {
            if ((sb == null) || (sb.rgathering == null) || (sb.rgathering.Count == 0) || (rmNew == null)) return null;

            foreach (MessageGathering mg in sb.rgathering)
            {
                if (mg.rmessage != null)
                {
                    int index = mg.rmessage.FindIndex(t => t.code == rmNew.code && t.contentType == rmNew.contentType);
                    if (index == -1)
                    {
                        continue; // non è stato trovato il messaggio da rimpiazzare
                    }
                    mg.rmessage[index] = rmNew; //sostituzione avvenuta
                    return sb;
                }
            }
            return sb;
        }




    }
}
