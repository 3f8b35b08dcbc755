/*
 * Answers work questions over a split-parts dataset by filtering and sorting AbosSPs rows through
 * a DataView and summing each part's end-minus-start duration.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Data.SqlTypes;
using ActiveDirectory = SolbeNex.ActiveDirectory;

namespace Garvilix.Server
{
    internal class SplitEngines
    {
        /// <summary>
        /// Returns the work of the parts in minutes × 1000, the unit of the other work values.
        /// </summary>
        internal static decimal GetSplitPartWork(datasetSplitParts existingSplitParts, WorkType workType, DateTime calcDate)
        {
            string workRestriction = "";
            // Forward keeps parts starting at or after calcDate and Backward keeps those starting
            // before it. Total, or any other workType, leaves the filter empty, so every part is
            // summed.
            if (workType == WorkType.Forward | workType == WorkType.Backward)
            {
                string compareSign = "";
                if (workType == WorkType.Forward)
                {
                    //Forward: Legt fest ob die Arbeitswerte 
                    //auf oder hinter calcDate ausgewertet werden sollen.
                    compareSign = ">=";
                }
                else if (workType == WorkType.Backward)
                {
                    compareSign = "<";
                }
                else { 
                    throw new Exception("Invalid workType");
                }

                // The "s" format gives the sortable date-time pattern, placed inside # delimiters
                // as a DataView date literal, e.g. "StartDate>= #2020-01-06T08:00:00#".
                workRestriction = string.Format("StartDate{0} #{1}#", compareSign, calcDate.ToString("s"));
            }
            else if (workType == WorkType.Total)
            {
                workRestriction = "";
            }

            var dtview = new DataView(existingSplitParts.AbosSPs);

            dtview.RowFilter = workRestriction;
            dtview.Sort = "StartDate ASC";

            decimal result = new decimal();
            foreach (DataRowView rw in dtview)
            {
                var spRow = (datasetSplitParts.AbosSPsRow)rw.Row;
                // Example: a part from 09:00 to 10:30 is 90 minutes and contributes 90000.
                decimal partWork = Conversions.ToDecimal(spRow.EndDate.Subtract(spRow.StartDate).TotalMinutes) * 1000;
                result += partWork;
            }

            return result;
        }


        /// <summary>
        /// The window runs from midnight of calcDate, inclusive, to the next midnight, exclusive.
        /// Only StartDate is tested, so a part starting at 23:00 and ending the next day counts
        /// entirely on its start day.
        /// </summary>
        private static DataView GetSplitPartsViewByDay(datasetSplitParts existingSplitParts, System.DateTime calcDate)
        {
            var calcDayStart = new DateTime(DateAndTime.Year(calcDate), DateAndTime.Month(calcDate), DateAndTime.Day(calcDate));

            string sgStart = calcDayStart.ToString("s");
            string sgEnd = calcDayStart.AddDays(1).ToString("s");

            string rowFilter = string.Format("StartDate >= #{0}# AND StartDate< #{1}# ", sgStart, sgEnd);

            var dtview = new DataView(existingSplitParts.AbosSPs);
            dtview.RowFilter = rowFilter;
            dtview.Sort = "StartDate ASC";

            return dtview;
        }

        /// <summary>
        /// Unlike GetSplitPartWork, this returns plain minutes, not multiplied by 1000. Each part
        /// is rounded separately with Math.Round's default to-even rule, so 30.5 minutes becomes 30
        /// and 45.5 becomes 46.
        /// </summary>
        internal static int GetSplitPartsWorkByDay(datasetSplitParts existingSplitParts, System.DateTime calcDate)
        {
            int sum = 0;
            DataView results = GetSplitPartsViewByDay(existingSplitParts, calcDate);
            foreach (DataRowView drv in results)
            {
                var sp = (datasetSplitParts.AbosSPsRow)drv.Row;
                sum += System.Convert.ToInt32(Math.Round(sp.EndDate.Subtract(sp.StartDate).TotalMinutes));
            }
            return sum;
        }

        /// <summary>
        /// Returns the start of the earliest part beginning at or after calcDate. When there is no
        /// such part, calcDate itself is returned.
        /// </summary>
        internal static DateTime GetRemWorkStart(datasetSplitParts existingsplitparts, System.DateTime calcDate)
        {
            string rowFilter = string.Format("StartDate >= #{0}#", calcDate.ToString("s"));

            var dtview = new DataView(existingsplitparts.AbosSPs);
            dtview.RowFilter = rowFilter;
            dtview.Sort = "StartDate ASC";


            if (dtview.Count >= 1)
            {
                var row = (datasetSplitParts.AbosSPsRow)dtview[0].Row;
                return row.StartDate;
            }
            else
            {
                return calcDate;
            }
        }
    }
}
