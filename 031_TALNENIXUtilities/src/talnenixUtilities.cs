/*
 * Merges one DataTable into another by the target's primary key, and finds a row's position by a
 * column value.
 */
using System.Data;

namespace TALNENIX.Utilities
{
    public class talnenixUtilities
    {

        public talnenixUtilities()
        {
        }

        public void SynchronizeDataTable(DataTable DtSource, DataTable DtTarget)
        {
            foreach (DataRow dr in DtSource.Rows){
                // Needs DtTarget to have a primary key; only its first column is used, and
                // DtSource must have a column of that name.
                string cPKey = DtTarget.PrimaryKey[0].ColumnName;
                object oLookup = dr[cPKey];
                DataRow drFound = DtTarget.Rows.Find(oLookup);
                if (drFound == null) {
                    DtTarget.ImportRow(dr);
                }
                else {
                    // The index comes from drFound, so it is the row that Find matched under the
                    // table's own key comparison, and the index is in range.
                    int nRow = DtTarget.Rows.IndexOf(drFound);
                    foreach (DataColumn dc in DtSource.Columns){
                        object column_value = dr[dc];
                        string cColumn =dc.ColumnName; 
                        // Columns are matched by name, so each source column must exist in the
                        // target.
                        DtTarget.Rows[nRow][cColumn] = column_value;
                    }
                }   
            }
        }
        
        public int GetRowNumber(DataTable DtTable, string cColumn, object oLookup)
        {
            int nCount = 0;
            foreach (DataRow dr in DtTable.Rows){
                // Equals(object, object) compares values, so boxed numbers of the same type match.
                if (Equals(dr[cColumn], oLookup))
                        break;
                nCount++;
            }
            // With no match the result is the row count, e.g. 3 for three rows, which is not a
            // valid index.
            return nCount;
        }
   }
}
