using System;
using System.Collections.Generic;
using System.Linq;
using log4net;
using MultiPullMessage.model;
using System.Collections.ObjectModel;

namespace MultiPullMessage.db {
    public partial class DbMessages {

        private List<Message> archive = new List<Message>();
        private Dictionary<int, string> actors = new Dictionary<int, string>();
        private Dictionary<int, string> message_class = new Dictionary<int, string>();

        /// <summary>
        /// Fills the actor names, message-class names and message archive through the factory
        /// methods, in that order.
        /// </summary>
        public DbMessages() {
            ActorsFactory();
            MessageClassFactory();
            MessageFactory();
        }

        //Metodo per ottenere il database
        public ReadOnlyCollection<Message> getDB() {

            // The read-only wrapper still reflects later changes to the archive, but callers
            // cannot add or remove messages through it.
            return archive.AsReadOnly();

        }

        //Metodo per ottenere il database filtrandolo per destinatario e classe di messaggio
        public ReadOnlyCollection<Message> getDB(int actor_dest, int message_class) {
            // A class of -1 turns off class filtering, so only the destination match applies.
            if( message_class == -1) {
                return archive.Where(t => t.destination.Where(f => f == actor_dest).Count() > 0).ToList().AsReadOnly();
            }

            // Filters by class first, then keeps messages whose destination list contains
            // actor_dest; the result is a copied snapshot.
            List<Message> now = archive.Where(t => t.mclass == message_class).ToList();
            return now.Where(t => t.destination.Where(f => f == actor_dest).Count() > 0).ToList().AsReadOnly();
        }

        public Dictionary<int, string> getActors()
        {
            // Returns the live dictionary, so callers can change it.
            return this.actors;
        }

        public Dictionary<int, string> getMessageClass()
        {
            return this.message_class;
        }
    }
}
