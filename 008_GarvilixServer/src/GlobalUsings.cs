// Older names under which the rules and HSC use types of Garvilix.Interfaces.
global using ConfigDataDAL = Garvilix.Server;
global using ChangeLogDAL = Garvilix.Server;
global using ProjectServerValidatorDAL = Garvilix.Server;
global using ChangeLogType = Garvilix.Server.IHDA.ChangeType;
global using enumUpdateMode = Garvilix.Server.UpdateMode;
global using enumMultipleGarvilixClientsPerUserHandling = Garvilix.Server.MultipleClientsPerUserHandling;
global using LogLevel = Garvilix.Server.LogEntryType;
global using Microsoft.VisualBasic.CompilerServices;
