using System.DirectoryServices;

namespace SolbeNex.ActiveDirectory
{
    #region "ADSearch"
    /// <summary>
    /// This class stores informations about a performed Active Directory search.
    /// </summary>
    /// <remarks></remarks>
    public class ADSearch
    {
        #region "Variables"
        /// <summary>
        /// The name of this search.
        /// </summary>
        /// <remarks></remarks>
        private string _Name;
        /// <summary>
        /// This DirectorySearcher was used to perform the search.
        /// </summary>
        /// <remarks></remarks>
        private DirectorySearcher _Search;
        /// <summary>
        /// The SearchResult the DirectorySearcher has found.
        /// </summary>
        /// <remarks></remarks>
        private SearchResultCollection _SearchResult;
        #endregion

        #region "Properties"
        /// <summary>
        /// Gets the DirectorySearcher performing the search.
        /// </summary>
        /// <value>
        /// The search.
        /// </value>
        /// <remarks></remarks>
        public DirectorySearcher Searcher
        {
            get
            {
                return _Search;
            }
        }
        #endregion

        #region "Constructor"
        /// <summary>
        /// Initializes a new instance of the <see cref="T:SolbeNex.ActiveDirectory.ADSearch" /> class.
        /// </summary>
        /// <param name="name">Name of the search.</param>
        /// <param name="search">The search.</param>
        /// <remarks></remarks>
        internal ADSearch(string name, DirectorySearcher search)
        {
            _Name = name;
            _Search = search;
            _SearchResult = null;
        }
        #endregion

        #region "Properties"
        /// <summary>
        /// Gets the name of this search.
        /// </summary>
        /// <value>
        /// The name.
        /// </value>
        /// <remarks></remarks>
        public string Name
        {
            get
            {
                return _Name;
            }
        }

        /// <summary>
        /// Gets the search result.
        /// </summary>
        /// <value>
        /// The search result.
        /// </value>
        /// <remarks></remarks>
        public SearchResultCollection SearchResult
        {
            // Runs the search on first access only; later reads return the same collection even if
            // the directory changes.
            get
            {
                if (_SearchResult == null)
                    _SearchResult = _Search.FindAll();
                return _SearchResult;
            }
        }
        #endregion

        #region "Methods"
        /// <summary>
        /// Returns a <see cref="System.String" /> that represents this instance.
        /// </summary>
        /// <returns>
        /// A <see cref="System.String" /> that represents this instance.
        /// </returns>
        /// <remarks></remarks>
        public override string ToString()
        {
            return _Name;
        }
        #endregion
    }
    #endregion
}
