using System;
using System.Collections.Generic;

namespace Garvilix.Server
{
    /// <summary>
    /// All split parts of a project, one list per assignment (web service result).
    /// </summary>
    public class ProjectAppointmentList
    {
        public Guid ProjectGuid { get; set; }

        public List<AssnAppList> AssnAppsList { get; set; }
    }

    public class AssnAppList
    {
        public Guid AssnGuid { get; set; }

        public datasetSplitParts AssnApps { get; set; }
    }
}
