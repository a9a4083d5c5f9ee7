// Stand-in for IKVM's java.util.List as the javasign key-store manager returns it
// (size and get only).
using System.Collections.Generic;

namespace java.util
{
    public class List
    {
        private readonly List<object> items;

        internal List(IEnumerable<object> items)
        {
            this.items = new List<object>(items);
        }

        public int size()
        {
            return items.Count;
        }

        public object get(int index)
        {
            return items[index];
        }
    }
}
