/*
 * Keeps a list of awaited message names, each stamped with the time it was first added, and
 * reports whether any has waited past a millisecond limit. Adding a name that is already present
 * changes nothing, so that entry keeps its first timestamp.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using log4net;

namespace MultiPullMessage.model
{
    public class GuessMessage
    {
        public string message_name { get; set; }

        public DateTime eta { get; set; }
        public int queue_size { get; set; }
    }

    public class GuessMessageHelper
    {
        private List<GuessMessage> GuessMessages;
        public GuessMessageHelper()
        {
            GuessMessages = new List<GuessMessage>();
        }

        public void addGuess(string name, int queue_size)
        {
            if (GuessMessages.Where(m => m.message_name == name).Count() == 0)
                GuessMessages.Add(new GuessMessage { message_name = new string(name.ToCharArray()), eta = DateTime.Now });
        }

        public void removeGuess(string name)
        {
            if (GuessMessages.Where(m => m.message_name == name).Count() == 1)
                GuessMessages.RemoveAll(m => m.message_name == name);
        }

        public void clear()
        {
            GuessMessages.Clear();
        }

        public bool checkForTimeExeced(int eta_limit_ms)
        {
            bool result = false;

            // Read once, so all entries are measured against the same instant.
            DateTime end = DateTime.Now;
            foreach (GuessMessage m in GuessMessages)
            {
                // One stale entry is enough for true: with a 500 ms limit, an entry added 600 ms
                // ago gives true, and an empty list gives false.
                if ((end.Subtract(m.eta).TotalMilliseconds) > eta_limit_ms)
                    result = true;
            }

            return result;
        }

        public int count()
        {
            return GuessMessages.Count();
        }

        public List<string> getGuessMessageNames()
        {
            if (GuessMessages.Count() == 0)
                return new List<string>();

            return GuessMessages.Select(g => g.message_name).ToList();
        }

    }

}
