/*
 * Entity Framework database-first context for the PrcEntityDataModel tables, opened from an entity
 * connection string or from the named one in configuration.
 */
namespace Garvilix.DBModelFramework
{
    using System.Data.Entity;
    using System.Data.Entity.Infrastructure;

    public partial class PrcEntityDataModel : DbContext
    {
        /// <summary>
        /// Takes an entity connection string with metadata, such as the one
        /// BuildEntityConnectionString returns.
        /// </summary>
        public PrcEntityDataModel(string connectionString) : base(connectionString)
        {
        }

        public PrcEntityDataModel()
            : base("name=PrcEntityDataModel")
        {
        }
    
        protected override void OnModelCreating(DbModelBuilder modelBuilder)
        {
            // The model comes from the embedded metadata; building it from the classes throws
            // instead.
            throw new UnintentionalCodeFirstException();
        }
    
        public virtual DbSet<Assignments> Assignments { get; set; }
        public virtual DbSet<AssignmentTDs> AssignmentTDs { get; set; }
        /// <summary>
        /// Configuration rows are exposed under the name PrCConfiguration.
        /// </summary>
        public virtual DbSet<Configuration> PrCConfiguration { get; set; }
        public virtual DbSet<Projects> Projects { get; set; }
        public virtual DbSet<Resources> Resources { get; set; }
        public virtual DbSet<Statusing> Statusing { get; set; }
        public virtual DbSet<StatusingHistory> StatusingHistory { get; set; }
        public virtual DbSet<Tasks> Tasks { get; set; }
    }
}
