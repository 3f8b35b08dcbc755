namespace Garvilix.Server
{
    /// <summary>
    /// Process-wide switches. IsAzure selects the cloud-only parts (log upload to blob storage,
    /// PrC publish and statusing queues); it stays false unless the host sets it.
    /// </summary>
    public static class Globals
    {
        public static bool IsAzure { get; set; }
    }
}
