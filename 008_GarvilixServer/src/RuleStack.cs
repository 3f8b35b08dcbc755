/*
 * Holds GarvilixRule instances in a typed list over CollectionBase. The indexer casts each stored
 * object back to GarvilixRule on read.
 */
using System.Collections;

namespace Garvilix.Server
{
    public class RuleStack : CollectionBase
    {
        public RuleStack()
        {
        }

        public void Add(GarvilixRule rule)
        {
            List.Add(rule);
        }

        public GarvilixRule this[int i]
        {
            get { return (GarvilixRule)List[i]; }
            set { List[i] = value; }
        }

        public void Remove(GarvilixRule rule)
        {
            List.Remove(rule);
        }
    }
}
