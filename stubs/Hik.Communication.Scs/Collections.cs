// Stand-in for the outside library Hik.Communication.Scs: the collection a server keeps its
// clients in (see Communication.cs).
using System.Collections.Generic;
using System.Linq;

namespace Hik.Collections
{
    /// <summary>A sorted dictionary that many threads may use at once.</summary>
    public class ThreadSafeSortedList<TK, TV>
    {
        private readonly SortedList<TK, TV> _items = new SortedList<TK, TV>();

        public TV this[TK key]
        {
            get { lock (_items) { TV value; return _items.TryGetValue(key, out value) ? value : default(TV); } }
            set { lock (_items) _items[key] = value; }
        }

        public int Count
        {
            get { lock (_items) return _items.Count; }
        }

        public bool Remove(TK key)
        {
            lock (_items) return _items.Remove(key);
        }

        public List<TV> GetAllItems()
        {
            lock (_items) return _items.Values.ToList();
        }
    }
}
