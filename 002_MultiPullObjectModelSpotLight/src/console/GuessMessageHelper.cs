/*
 * Tracks pending messages by name, stamping each with the local time it was first added, and
 * reports whether any has waited past a limit. Adding a name already present is ignored and keeps
 * its original timestamp.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using MultiPullObjectModelSpotLight.console;
namespace MultiPullObjectModelSpotLight.console
{
    public class GuessMessageHelper
    {
        private List<GuessMessage> GuessMessages;
        public GuessMessageHelper() {
            GuessMessages = new List<GuessMessage>();
        }

        public void addGuess(string name, int queue_size) {
            if (GuessMessages.Where(m => m.message_name == name).Count() == 0)
            {
                GuessMessages.Add(new GuessMessage { message_name = new string(name.ToCharArray()), eta = DateTime.Now});
            }
        }

        public void removeGuess(string name) {
            // addGuess keeps names unique, so a present name matches exactly once; an absent name
            // leaves the list unchanged.
            if (GuessMessages.Where(m => m.message_name == name).Count() == 1)
            {
                GuessMessages.RemoveAll(m => m.message_name == name);
            }
            
        }

        public void clear() {
            GuessMessages.Clear();
        }

        public bool checkForTimeExeced(int eta_limit_ms) {
            bool result = false;
            DateTime now = DateTime.Now;
            foreach (var item in GuessMessages)
            {
                // The comparison is strictly greater: with a 500 ms limit, an entry added 600 ms
                // ago makes the result true, while one added exactly 500 ms ago does not. An empty
                // list yields false.
                if (now.Subtract(item.eta).TotalMilliseconds > eta_limit_ms)
                {
                    result = true;
                }
            }
            return result;
        }

        public int count() {
            return GuessMessages.Count();
        }

        public List<string> getGuessMessageNames() {
            if (GuessMessages.Count() == 0) {
                return new List<string>();
            }
            // ToList builds a new list, so callers can change it without touching the tracked
            // entries.
            return GuessMessages.Select(g => g.message_name).ToList();
        }



    }
}
