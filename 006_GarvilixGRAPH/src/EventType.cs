namespace Garvilix.GRAPH
{
    /// <summary>
    /// The Graph event "type" values, parsed by name. The numbers equal AppointmentType, so a
    /// value can be stored as APP_TYPE unchanged.
    /// </summary>
    public enum EventType
    {
        singleInstance = 0,
        occurrence = 1,
        exception = 2,
        seriesMaster = 3
    }
}
