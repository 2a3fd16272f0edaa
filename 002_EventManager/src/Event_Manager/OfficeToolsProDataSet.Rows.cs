/*
 * Supplies the row constructors of the typed DataSet. The employees table builds its rows through
 * NewRowFromBuilder, each row constructor hands the builder to DataRow, and the employees row also
 * keeps its owning table in a typed field.
 */
namespace Event_Manager {
    
    public partial class OfficeToolsProDataSet {
        
        public partial class tblEmployeesDataTable {
            
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new tblEmployeesRow(builder);
            }
        }
        
        /// <summary>
        ///Represents strongly named DataRow class.
        ///</summary>
        public partial class tblCurrentEventsRow : global::System.Data.DataRow {
            
            internal tblCurrentEventsRow(global::System.Data.DataRowBuilder rb) : 
                    base(rb) {
            }
        }
        
        public partial class tblEmployeesRow {
            
            internal tblEmployeesRow(global::System.Data.DataRowBuilder rb) : 
                    base(rb) {
                // The base constructor has already attached the row to its table, so the cast
                // holds for rows built by tblEmployeesDataTable.NewRowFromBuilder.
                this.tabletblEmployees = ((tblEmployeesDataTable)(this.Table));
            }
        }
    }
}
