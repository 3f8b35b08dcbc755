/*
 * Wraps a plain SQL Server connection string into an Entity Framework entity connection string for
 * the PrcEntityDataModel.
 */
namespace Garvilix.DBModelFramework
{
    using System.Data.Entity.Core.EntityClient;

    public class EntityConnectionString
    {
        public static string BuildEntityConnectionString(string connectionString)
        {
            var efConnectionString = new EntityConnectionStringBuilder
            {
                Provider = "System.Data.SqlClient",
                ProviderConnectionString = connectionString,
                Metadata = "res://*/PrcEntityDataModel.csdl|res://*/PrcEntityDataModel.ssdl|res://*/PrcEntityDataModel.msl"
            };
            return efConnectionString.ToString();
        }
    }
}
