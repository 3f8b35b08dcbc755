/*
 * Loads connector assemblies from the application folder by reflection and creates the named class
 * inside them. The DLL and class are picked from a database type, a configured project server
 * component number or an exchange connector type. The data access and project server assemblies
 * are loaded once and kept in static fields, so later calls reuse the first loaded assembly; the
 * exchange connector assembly is loaded on every call. Unsupported types throw
 * NotSupportedException, and a missing DLL throws DllNotFoundException.
 */
using System;
using System.IO;
using System.Reflection;

namespace Garvilix.Server
{
    #region InterfaceFactory

    public class InterfaceFactory
    {
        /// <summary>
        /// Null until the first successful load. After that, the DLL file name computed by later
        /// calls is neither checked nor used.
        /// </summary>
        private static Assembly pscAssembly;
        private static Assembly dalAssembly;

        public static IHDA CreateDAL(string appPath, DBType dbType)
        {
            string className = "";
            string dllFileName = "";

            switch (dbType)
            {
                case DBType.SQLDB:
                    dllFileName = "Garvilix.HDASQL.dll";
                    className = "Garvilix.Server.HDA.SQL";
                    break;
                default:
                    throw new NotSupportedException();
            }
            dllFileName = Path.Combine(appPath, dllFileName);

            if (dalAssembly == null)
            {
                var fileInfo = new FileInfo(dllFileName);

                if (fileInfo.Exists)
                {
                    dalAssembly = Assembly.LoadFrom(dllFileName);
                }
                else
                {
                    throw new System.DllNotFoundException(dllFileName);
                }
            }

            // Assembly.CreateInstance returns null when the class is not found, so a null IHDA can
            // be returned; the same holds for IPSC below.
            return (IHDA)dalAssembly.CreateInstance(className);
        }

        // Factory method
        public static IPSC CreatePSC(ConfigData.ConfigRow serverSettings)
        {
            string className = "";
            string dllFileName = "";

            // Component numbers map to four DLLs, with several numbers sharing one; any other
            // number is rejected.
            switch (serverSettings.ProjectServerComponent)
            {
                #region UserSettings

                case 0:
                    dllFileName = "Garvilix.PSCStudIP.dll";
                    className = "Garvilix.Server.PSC.StudIP";
                    break;
                case 2:
                    dllFileName = "Garvilix.PSCPrC.dll";
                    className = "Garvilix.Server.PSC.PrC";
                    break;
                case 12:
                case 14:
                case 15:
                    dllFileName = "Garvilix.PSCPSI.dll";
                    className = "Garvilix.Server.PSC.PSI";
                    break;

                #endregion UserSettings

                case 4:
                case 17:
                    dllFileName = "Garvilix.PSCoData.dll";
                    className = "Garvilix.Server.PSC.oData";
                    break;
                default:
                    throw new NotSupportedException();
            }
            var path = serverSettings.AppPath;
            dllFileName = Path.Combine(path, dllFileName);

            // Only the first call checks the file. A later call with a different component number
            // still creates its class in the assembly loaded first, and gets null if that class is
            // not there.
            if (pscAssembly == null)
            {
                var fileInfo = new FileInfo(dllFileName);

                if (fileInfo.Exists)
                {
                    pscAssembly = Assembly.LoadFrom(dllFileName);
                }
                else
                {
                    throw new System.DllNotFoundException(dllFileName);
                }
            }

            return (IPSC)pscAssembly.CreateInstance(className);
        }

        public static IESC CreateESC(string appPath, ESCType escType)
        {
            string className = "";
            string appFolderPath = appPath;
            string dllFileName = "";

            switch (escType)
            {
                case ESCType.OutlookObjectsDB:
                    dllFileName = "Garvilix.ESCODB.dll";
                    className = "Garvilix.Server.ESC.ODB";
                    break;
                case ESCType.ExchangeWebServices2007:
                case ESCType.ExchangeWebServices2010:
                    dllFileName = "Garvilix.ESCEWS.dll";
                    className = "Garvilix.Esc.Exchange.ExchangeWebServicesConnector";
                    break;

                case ESCType.ExchangeGraph:
                    dllFileName = "Garvilix.ESCGRAPH.dll";
                    className = "Garvilix.Esc.Exchange.ExchangeGraphConnector";

                    break;

                default:
                    throw new NotSupportedException();
            }
            dllFileName = Path.Combine(appFolderPath, dllFileName);
            var fi = new FileInfo(dllFileName);

            if (fi.Exists)
            {
                // The class name lookup ignores case, and a null instance is turned into
                // InvalidOperationException rather than returned.
                IESC esc = (IESC)Assembly.LoadFrom(dllFileName).CreateInstance(className, true);
                if (esc == null) 
                {
                    throw new InvalidOperationException(string.Format("The IESC implementation {0} can not be loaded using the path {1}.", escType, appPath));
                }
                return esc;
            }
            throw new System.DllNotFoundException(dllFileName);
        }
    }

    #endregion InterfaceFactory
}
