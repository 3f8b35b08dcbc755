// Stand-in for the SolbeNex.DirectoryServices library (the maker's own code, not served): a
// directory object known by its GUID, and a user whose attributes are read from the server.
using System;
using System.Collections.Generic;
using System.DirectoryServices;
using System.Linq;

namespace SolbeNex.DirectoryServices
{
    #region "ActiveDirectoryEntry"
    /// <summary>
    /// A directory object.
    /// </summary>
    public class ActiveDirectoryEntry
    {
        /// <summary>
        /// Initializes a new instance of the <see cref="ActiveDirectoryEntry" /> class.
        /// </summary>
        /// <param name="objectGuid">The object's GUID.</param>
        /// <param name="connection">The connection the object is read through.</param>
        public ActiveDirectoryEntry(Guid objectGuid, Connection connection)
        {
            ObjectGuid = objectGuid;
            Connection = connection ?? throw new ArgumentNullException(nameof(connection));
        }

        /// <summary>
        /// Gets the object's GUID.
        /// </summary>
        public Guid ObjectGuid { get; }

        /// <summary>
        /// Gets the connection the object is read through.
        /// </summary>
        protected Connection Connection { get; }
    }
    #endregion

    #region "ActiveDirectoryUser"
    /// <summary>
    /// A user object; <see cref="Refresh" /> reads its attributes.
    /// </summary>
    public class ActiveDirectoryUser : ActiveDirectoryEntry
    {
        /// <summary>
        /// Initializes a new instance of the <see cref="ActiveDirectoryUser" /> class.
        /// </summary>
        /// <param name="objectGuid">The user's GUID.</param>
        /// <param name="connection">The connection the user is read through.</param>
        public ActiveDirectoryUser(Guid objectGuid, Connection connection) : base(objectGuid, connection)
        {
            PropertiesToLoad = new List<string>();
            Properties = new ActiveDirectoryPropertyCollection(null);
        }

        /// <summary>
        /// Gets the attributes <see cref="Refresh" /> reads besides the mail address.
        /// </summary>
        public IList<string> PropertiesToLoad { get; }

        /// <summary>
        /// Gets the attributes read by the last <see cref="Refresh" />.
        /// </summary>
        public ActiveDirectoryPropertyCollection Properties { get; private set; }

        /// <summary>
        /// Gets the user's mail address (attribute mail), or null.
        /// </summary>
        public string MailAddress
        {
            get { return Properties.GetMultiValuedPropertyValue<string>("mail").FirstOrDefault(); }
        }

        /// <summary>
        /// Reads the user's attributes from the server.
        /// </summary>
        /// <param name="timeout">The time the search may take.</param>
        /// <exception cref="InvalidOperationException">No object has the user's GUID.</exception>
        public void Refresh(TimeSpan timeout)
        {
            string[] properties = PropertiesToLoad.Concat(new[] { "mail" }).Distinct(StringComparer.OrdinalIgnoreCase).ToArray();
            List<SearchResult> found = Connection.Search(null, Connection.EqualsFilter(Connection.ObjectGuidAttribute, ObjectGuid.ToString()), timeout, properties);
            if (found.Count == 0)
                throw new InvalidOperationException("The directory object " + ObjectGuid.ToString("B") + " was not found.");

            Properties = new ActiveDirectoryPropertyCollection(found[0].Properties);
        }
    }
    #endregion

    #region "ActiveDirectoryPropertyCollection"
    /// <summary>
    /// The attribute values read for an object.
    /// </summary>
    public class ActiveDirectoryPropertyCollection
    {
        /// <summary>
        /// The values by attribute name, ignoring case.
        /// </summary>
        private readonly Dictionary<string, List<object>> _Values = new Dictionary<string, List<object>>(StringComparer.OrdinalIgnoreCase);

        /// <summary>
        /// Initializes a new instance of the <see cref="ActiveDirectoryPropertyCollection" /> class.
        /// </summary>
        /// <param name="properties">The properties of a search result; null for none.</param>
        public ActiveDirectoryPropertyCollection(ResultPropertyCollection properties)
        {
            if (properties == null)
                return;

            foreach (string name in properties.PropertyNames)
                _Values[name] = properties[name].Cast<object>().ToList();
        }

        /// <summary>
        /// Gets all values of an attribute; empty when the attribute has none or was not read.
        /// </summary>
        /// <typeparam name="T">The value type.</typeparam>
        /// <param name="name">The attribute name.</param>
        /// <returns>The values.</returns>
        public IList<T> GetMultiValuedPropertyValue<T>(string name)
        {
            return _Values.TryGetValue(name, out List<object> values) ? values.Cast<T>().ToList() : new List<T>();
        }
    }
    #endregion
}
