using System;
using System.Collections;
using System.Collections.Specialized;
using System.DirectoryServices;
using System.Text;

namespace SolbeNex.ActiveDirectory
{
    #region "Cache"
    /// <summary>
    /// DirectoryEntry and DirectorySearcher Caching class.
    /// </summary>
    /// <remarks></remarks>
    public class Cache
    {
        #region "Variables"
        /// <summary>
        /// The dictionary containing the list of DirectoryEntries and DirectorySearchers.
        /// </summary>
        /// <remarks></remarks>
        private IDictionary _Items;
        #endregion

        #region "Constructor"
        /// <summary>
        /// Initializes a new instance of the <see cref="T:SolbeNex.ActiveDirectory.Cache" /> class.
        /// </summary>
        /// <remarks></remarks>
        public Cache()
        {
            // Keys are compared without regard to case, so paths differing only in case share one
            // slot.
            _Items = CollectionsUtil.CreateCaseInsensitiveHashtable();
        }
        #endregion

        #region "Methods"

        #region "Adder"
        /// <summary>
        /// Adds the specified DirectoryEntry to the cache.
        /// </summary>
        /// <param name="entry">The entry.</param>
        /// <remarks></remarks>
        public void Add(DirectoryEntry entry)
        {
            // Weak references let unused entries be collected; a later lookup then misses and a
            // new entry is created.
            _Items[entry.Path] = new WeakReference(entry);
        }

        /// <summary>
        /// Adds the specified searcher to the cache.
        /// </summary>
        /// <param name="searcher">The searcher.</param>
        /// <remarks></remarks>
        public void Add(DirectorySearcher searcher)
        {
            // Builds the same key the indexer builds, so the property order must match what
            // callers pass.
            string fullPath;
            String[] propertiesToLoad = new string[searcher.PropertiesToLoad.Count];
            for (int i = 0; i < searcher.PropertiesToLoad.Count; i++)
                propertiesToLoad[i] = searcher.PropertiesToLoad[i];
            fullPath = CreateId(searcher.SearchRoot.Path, searcher.Filter, searcher.SearchScope, propertiesToLoad);
            _Items[fullPath] = new WeakReference(searcher);
        }
        #endregion

        #region "Get Functions"

        /// <summary>
        /// Gets the <see cref="DirectoryEntry"/> with the specified distinguished Name
        /// </summary>
        /// <value>
        /// The <see cref="DirectoryEntry"/>.
        /// </value>
        /// <remarks></remarks>
        public DirectoryEntry this[string dn]
        {
            get
            {
                // Looks up by full ADsPath, not by a bare DN, despite the parameter name.
                WeakReference r = (WeakReference)_Items[dn];
                if (r == null)
                    return null;
                else if (!r.IsAlive)
                {
                    // Dead references are removed when found so they do not stay as stale keys.
                    _Items.Remove(dn);
                    return null;
                }
                else
                    return (DirectoryEntry)r.Target;
            }
        }

        /// <summary>
        /// Gets the <see cref="DirectorySearcher"/> with the specified parameters.
        /// </summary>
        /// <value>
        /// The <see cref="DirectorySearcher"/>.
        /// </value>
        /// <remarks></remarks>
        public DirectorySearcher this[string searchRoot, string filter, SearchScope scope, params string[] propertiesToLoad]
        {
            get
            {
                string id = CreateId(searchRoot, filter, scope, propertiesToLoad);
                WeakReference r = (WeakReference)_Items[id];
                if (r == null)
                    return null;
                else if (!r.IsAlive)
                {
                    _Items.Remove(id);
                    return null;
                }
                else
                    return (DirectorySearcher)r.Target;
            }
        }
        #endregion

        #region "Private"
        /// <summary>
        /// Creates the id by concatenating the specified parameters.
        /// </summary>
        /// <param name="root">The root.</param>
        /// <param name="filter">The filter.</param>
        /// <param name="scope">The scope.</param>
        /// <param name="propertiesToLoad">The properties to load.</param>
        /// <returns></returns>
        private string CreateId(string root, string filter, SearchScope scope, string[] propertiesToLoad)
        {
            // Plain concatenation with no separators, so different parts can run together into the
            // same key, for example "ab"+"c" and "a"+"bc".
            StringBuilder sb = new StringBuilder();
            sb.Append(root);
            sb.Append(filter);
            sb.Append(scope.ToString());
            if (propertiesToLoad != null)
            {
                foreach (string p in propertiesToLoad)
                    sb.Append(p);
            }
            return sb.ToString();
        }
        #endregion

        #endregion
    }
    #endregion
}
