/*
 * Fills the collection with five fixed priorities on construction, stored in order from value 1 to
 * value 5, so index 0 holds value 1.
 */
using System.Collections.Generic;

namespace BusinessLayer
{
    public class PriorityManager : System.Collections.CollectionBase
    {
        public PriorityManager()
        {
            List.Add(new Priority(1, "Immediate"));
            List.Add(new Priority(2, "Urgent"));
            List.Add(new Priority(3, "Important"));
            List.Add(new Priority(4, "Routine"));
            List.Add(new Priority(5, "FYI"));
        }
    }
}
