/*
 * Declares the builders for an appointment's text and status: body, subject, category, location
 * and busy status. Each is derived from an abo row, and most also take the user's configuration
 * row or a time zone.
 */
using SolbeNex.ActiveDirectory;
using Microsoft.VisualBasic;
using System;

namespace Garvilix.Server
{
    public interface IAppContentProvider
    {
        BusyStatus GetBusyStatus(datasetAbos.AbosRow abo, ClientConfiguration.ClientConfigurationRow userSettings);
        string CreateBody(datasetAbos.AbosRow abo, Guid appGuid, TimeZoneInfo timeZoneInfo);
        string CreateCategory(datasetAbos.AbosRow abo, ClientConfiguration.ClientConfigurationRow userSettings);
        string CreateLocation(datasetAbos.AbosRow abo, ClientConfiguration.ClientConfigurationRow userSettings);
        string CreateSubject(datasetAbos.AbosRow abo);
    }
}
