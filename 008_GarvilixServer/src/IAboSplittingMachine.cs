/*
 * Declares a three-step splitting protocol: initialize with a process GUID and user context, call
 * Split for each abo row, then collect the resulting apps dataset.
 */
using System;
using System.Xml.Serialization;

namespace Garvilix.Server
{
    public interface IAboSplittingMachine
    {
        void InitializeProcess(Guid psInstance, ref IUserSynchronizationContext userCtx);
        void Split(datasetAbos.AbosRow abo, System.Data.DataSet workValues);
        datasetApps FinalizeProcess();
    }
}
