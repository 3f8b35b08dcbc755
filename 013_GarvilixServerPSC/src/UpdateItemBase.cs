/*
 * Holds the context of one update. The constructor sets only Assignment and Abo, and callers
 * assign Project, Task and Resource.
 */
using System.Threading.Tasks;
using Garvilix.DBModelFramework;

namespace Garvilix.Server.PSC
{
    public abstract class UpdateItemBase
    {
        public DBModelFramework.Projects Project { get; set; }
        public Tasks Task { get; set; }
        public Resources Resource { get; set; }
        public Assignments Assignment { get; set; }
        public datasetAbos.AbosRow Abo { get; set; }

        protected UpdateItemBase(Assignments assn, datasetAbos.AbosRow abo)
        {
            Assignment = assn;
            Abo = abo;
        }
    }
}
