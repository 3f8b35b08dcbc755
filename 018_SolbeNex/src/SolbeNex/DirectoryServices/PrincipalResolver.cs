// Stand-in for the SolbeNex.DirectoryServices library (the maker's own code, not served): finds
// principals by an LDAP filter, with only the options ADLayer sets.
using System;
using System.Collections.Generic;
using System.Linq;

namespace SolbeNex.DirectoryServices
{
    #region "Enums"
    /// <summary>
    /// How <see cref="PrincipalResolver.Filter" /> is meant.
    /// </summary>
    public enum FilterType
    {
        /// <summary>An LDAP filter, used as given.</summary>
        Custom
    }

    /// <summary>
    /// The principal types a <see cref="PrincipalResolver" /> finds.
    /// </summary>
    [Flags]
    public enum ResolveTypes
    {
        /// <summary>User objects.</summary>
        User = 1
    }

    /// <summary>
    /// Where a <see cref="PrincipalResolver" /> searches.
    /// </summary>
    public enum ResolveScope
    {
        /// <summary>Every domain of the forest, as the global catalog holds them.</summary>
        GlobalCatalog
    }

    /// <summary>
    /// How the filter matches.
    /// </summary>
    public enum SearchMode
    {
        /// <summary>Only objects that match the filter exactly.</summary>
        ExactMatch
    }
    #endregion

    #region "PrincipalResolver"
    /// <summary>
    /// Finds principals by a filter.
    /// </summary>
    public class PrincipalResolver
    {
        /// <summary>
        /// The connection searched.
        /// </summary>
        private readonly Connection _Connection;

        /// <summary>
        /// Initializes a new instance of the <see cref="PrincipalResolver" /> class.
        /// </summary>
        /// <param name="connection">The connection.</param>
        public PrincipalResolver(Connection connection)
        {
            _Connection = connection ?? throw new ArgumentNullException(nameof(connection));
            SearchResult = new List<ActiveDirectoryEntry>();
        }

        /// <summary>
        /// Gets or sets the base of the search; empty for the whole <see cref="ResolveScope" />.
        /// </summary>
        public string SearchRoot { get; set; }

        /// <summary>
        /// Gets or sets the filter.
        /// </summary>
        public string Filter { get; set; }

        /// <summary>
        /// Gets or sets how the filter is meant.
        /// </summary>
        public FilterType FilterType { get; set; }

        /// <summary>
        /// Gets or sets the principal types found.
        /// </summary>
        public ResolveTypes ResolveTypes { get; set; }

        /// <summary>
        /// Gets or sets where the search runs.
        /// </summary>
        public ResolveScope ResolveScope { get; set; }

        /// <summary>
        /// Gets or sets how the filter matches.
        /// </summary>
        public SearchMode SearchMode { get; set; }

        /// <summary>
        /// Gets the principals the last <see cref="Find" /> found.
        /// </summary>
        public IList<ActiveDirectoryEntry> SearchResult { get; private set; }

        /// <summary>
        /// Finds the principals of the chosen types that match the filter.
        /// </summary>
        public void Find()
        {
            if (string.IsNullOrEmpty(Filter)) throw new InvalidOperationException("No filter is set.");

            string filter = "(&(objectClass=user)" + Filter + ")";
            string baseDn = string.IsNullOrEmpty(SearchRoot) ? null : SearchRoot;
            SearchResult = _Connection.Search(baseDn, filter, TimeSpan.Zero, Connection.ObjectGuidAttribute)
                .Select(result => new ActiveDirectoryEntry(Connection.GetObjectGuid(result), _Connection))
                .ToList();
        }
    }
    #endregion
}
