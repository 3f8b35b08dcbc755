using System;
using System.Collections.Generic;

namespace Garvilix.Server
{
    /// <summary>
    /// A project as listed by IPSC.ProjectsRead, with the dates of its last save and publish.
    /// </summary>
    public class Project
    {
        public Guid projUid { get; set; }

        public string ProjName { get; set; }

        public DateTime LastPublished { get; set; }

        public DateTime LastSaved { get; set; }
    }

    public class Projects : List<Project>
    {
        public void Add(Guid projUid, string projName, DateTime lastPublished, DateTime lastSaved)
        {
            Add(new Project() { projUid = projUid, ProjName = projName, LastPublished = lastPublished, LastSaved = lastSaved });
        }
    }
}
