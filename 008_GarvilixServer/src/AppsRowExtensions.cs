/*
 * Treats the row's APP_CATEGORIES text as a list joined by comma and space. EnsureCategory and
 * RemoveCategory read it through GetCategories, change the list, and write it back through
 * SetCategories. When the category is already present (or already absent), they return before
 * writing, so the row is left untouched.
 */
using Garvilix.Server;
using System;
using System.Collections.Generic;
using System.Linq;

namespace Garvilix.Server
{
    public static class AppsRowExtensions
    {
        public static void EnsureCategory(this datasetApps.AppsRow row, string category)
        {
            var cats = row.GetCategories();
            if (cats.Contains(category))
            {
                return;
            }

            cats.Add(category);

            row.SetCategories(cats);
        }

        private static List<string> GetCategories(this datasetApps.AppsRow row)
        {
            if (row.IsAPP_CATEGORIESNull())
            {
                return new List<string>();
            }

            // A null column yields an empty list. Splitting is on comma plus space only, so "A, B"
            // gives two entries while "A,B" stays one; empty pieces are dropped.
            return row.APP_CATEGORIES.Split(new[] { "," + " " }, StringSplitOptions.RemoveEmptyEntries).ToList<string>();
        }

        public static void RemoveCategory(this datasetApps.AppsRow row, string category)
        {
            var cats = row.GetCategories();
            if (!cats.Contains(category))
            {
                return;
            }

            cats.Remove(category);
            row.SetCategories(cats);
        }

        private static void SetCategories(this datasetApps.AppsRow row, List<string> categories)
        {
            row.APP_CATEGORIES = string.Join("," + " ", categories.ToArray());
        }
    }
}
