/*
 * Reads and writes the program's SQL Server tables for projects, project assignments (status
 * rows), time cards, billing rates, invoice codes, company settings, calendar events, documents
 * and staff. Each query method opens the connection, sizes a parameter list with CreateParameters,
 * fills each slot by index with AddParameters, and then runs inline SQL through ExecuteDataTable,
 * ExecuteScalar or ExecuteNonQuery, all inherited from DBBase. Many queries filter on the
 * inherited EmployeeID rather than on an argument, so their results depend on the current employee
 * held by the base. Scalar results are cast straight to bool, int, double or string, so a missing
 * row or a NULL column raises an exception unless the SQL wraps the column in ISNULL or the method
 * checks the value first.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Linq;
using System.Text.RegularExpressions;

namespace DataAccessLayer
{
    /// <summary>
    /// Declares no fields of its own. The connection, the parameter list and the EmployeeID used
    /// for filtering all come from DBBase, so every method here works through that inherited state.
    /// </summary>
    public class DataFactory : DBBase
    {
        /// <summary>
        /// Does no setup of its own, so the employee-filtered methods use whatever EmployeeID the
        /// base holds when they run.
        /// </summary>
        public DataFactory()
        {
        }

        /// <summary>
        /// Lists contacts of the current employee's company that are marked current and are either
        /// unowned (owner 0 or NULL) or owned by that employee. Contacts owned by other employees
        /// are left out. Rows are sorted by company name.
        /// </summary>
        public DataTable dbGetContactInfo()
        {
            string strSQL =
                     "SELECT a.fldContactID, a.fldCompanyName FROM tblContacts a INNER JOIN tblMyCompanyInfo b ON a.fldCompanyID = b.fldCompanyID Inner Join tblEmployees c " +
                    "ON b.fldCompanyID = c.fldCompanyID WHERE c.fldEmployeeID = @EmployeeId AND a.fldCurrent = 1 AND (a.fldOwnerID = 0 or a.fldOwnerID = @EmployeeId or a.fldOwnerID is null) " +
                    "ORDER BY a.fldCompanyName";
            // Every query method follows the same order: Open, then CreateParameters with the slot
            // count, then one AddParameters call per slot, then the execute call. The count given
            // to CreateParameters equals the number of AddParameters calls that follow, with
            // indices running from 0 upward.
            Open();
            CreateParameters(1);
            // The value is the inherited EmployeeID, not an argument. The same @EmployeeId
            // placeholder serves both the join filter and the owner test.
            AddParameters(0, "@EmployeeId", SqlDbType.Int, EmployeeID);
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Builds "first last" and trims both ends. In SQL Server concatenation, a NULL first or
        /// last name makes the whole expression NULL, and ISNULL then turns it into an empty
        /// string. So first 'Jo' with last NULL gives '', while first '' with last 'Smith' gives '
        /// Smith', which trims to 'Smith'.
        /// </summary>
        public string dbGetCompanyContactName(int ContactID)
        {
            string strSQL =
                "SELECT ISNULL(LTRIM(RTRIM(fldFirstName + ' ' + fldLastName)),'') As FullName FROM tblContacts WHERE fldContactID = @ContactID";
            Open();
            CreateParameters(1);
            AddParameters(0, "@ContactID", SqlDbType.Int, ContactID);
            // When no contact row matches, whatever the scalar call returns for no rows is cast to
            // string; a null reference passes through the cast unchanged.
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns one row for the project, with its ID, its year and a LongDesc that joins the
        /// description with the alias. The inner join drops the project if its description ID has
        /// no row in valTblProjectDescriptions.
        /// </summary>
        public DataTable dbGetProjectDesc(int ProjectID)
        {
            // ISNULL swaps a NULL alias for a fixed marker, and the CASE then tests for that
            // marker. So description 'Annual Return' with a NULL alias gives 'Annual Return', and
            // with alias 'Amended' gives 'Annual Return - Amended'. An empty-string alias is not
            // NULL, so it gives 'Annual Return - '. An alias equal to the marker text is treated
            // like NULL.
            string strSQL =
                     "SELECT\tP.fldProjectID, P.fldProjectYear, " +
                     "'LongDesc' =\tCASE ISNULL(P.fldProjectAlias, '!$!$!$') WHEN '!$!$!$' THEN PD.fldProjectDescription " +
                     "ELSE PD.fldProjectDescription + ' - ' + P.fldProjectAlias END " +
                     "FROM tblProject P INNER JOIN valTblProjectDescriptions PD ON\tP.fldProjectDescriptionID = PD.fldProjectDescID " +
                    "WHERE P.fldProjectID = @ProjectID";
            Open();
            CreateParameters(1);
            AddParameters(0, "@ProjectID", SqlDbType.Int, ProjectID);
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Lists every project whose contact is the given client, newest year first and then by
        /// LongDesc. The join to tblContacts only keeps projects whose contact row exists. The
        /// SELECT and the LongDesc rule are the same text as in dbGetProjectDesc and the three
        /// methods below, so the four client queries return identical columns.
        /// </summary>
        public DataTable dbGetClientProjects(int ClientID)
        {
            // ORDER BY can name LongDesc because SQL Server lets ORDER BY refer to a select-list
            // alias. Changing the column set here means changing it in the other three client
            // project queries as well, if callers are to keep treating the results the same way.
            string strSQL =
                    "SELECT\ta.fldProjectID, a.fldProjectYear,\t'LongDesc' =\tCASE ISNULL(a.fldProjectAlias, '!$!$!$') WHEN '!$!$!$' THEN b.fldProjectDescription " +
                    " ELSE b.fldProjectDescription + ' - ' + a.fldProjectAlias END\tFROM tblProject a INNER JOIN valTblProjectDescriptions b ON\ta.fldProjectDescriptionID = b.fldProjectDescId INNER JOIN\ttblContacts c " +
                    " ON\ta.fldProjectContactID = c.fldContactID WHERE c.fldContactID = @ClientID \tORDER BY a.fldProjectYear Desc, LongDesc";

            Open();
            CreateParameters(1);
            AddParameters(0, "@ClientID", SqlDbType.Int, ClientID);
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Same as the single-argument overload, but it keeps only projects whose fldProjectYear
        /// equals Year. Because one year is fixed, the year sort has no effect and rows come back
        /// in LongDesc order.
        /// </summary>
        public DataTable dbGetClientProjects(int ClientID, int Year)
        {
            string strSQL =
                    "SELECT\ta.fldProjectID, a.fldProjectYear,\t'LongDesc' =\tCASE ISNULL(a.fldProjectAlias, '!$!$!$') WHEN '!$!$!$' THEN b.fldProjectDescription " +
                    " ELSE b.fldProjectDescription + ' - ' + a.fldProjectAlias END\tFROM tblProject a INNER JOIN valTblProjectDescriptions b ON\ta.fldProjectDescriptionID = b.fldProjectDescId INNER JOIN\ttblContacts c " +
                    " ON\ta.fldProjectContactID = c.fldContactID WHERE c.fldContactID = @ClientID and a.fldProjectYear = @Year\tORDER BY a.fldProjectYear Desc, LongDesc";

            Open();
            // Two slots: index 0 for the client and index 1 for the year, matching the two
            // placeholders in the WHERE clause.
            CreateParameters(2);
            AddParameters(0, "@ClientID", SqlDbType.Int, ClientID);
            AddParameters(1, "@Year", SqlDbType.Int, Year);
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Same query as dbGetClientProjects(int), but it keeps only rows where fldProjectCompleted
        /// = 0. A project whose completed flag is NULL fails that equality test and is excluded
        /// along with completed ones.
        /// </summary>
        public DataTable dbGetClientProjectsUncompleted(int ClientID)
        {
            string strSQL =
                    "SELECT\ta.fldProjectID, a.fldProjectYear,\t'LongDesc' =\tCASE ISNULL(a.fldProjectAlias, '!$!$!$') WHEN '!$!$!$' THEN b.fldProjectDescription " +
                    " ELSE b.fldProjectDescription + ' - ' + a.fldProjectAlias END\tFROM tblProject a INNER JOIN valTblProjectDescriptions b ON\ta.fldProjectDescriptionID = b.fldProjectDescId INNER JOIN\ttblContacts c " +
                    " ON\ta.fldProjectContactID = c.fldContactID WHERE c.fldContactID = @ClientID and a.fldProjectCompleted = 0 \tORDER BY a.fldProjectYear Desc, LongDesc";

            Open();
            CreateParameters(1);
            AddParameters(0, "@ClientID", SqlDbType.Int, ClientID);
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Combines the year filter and the not-completed filter. A project appears only when it
        /// belongs to the client, has exactly that year and has fldProjectCompleted equal to 0.
        /// </summary>
        public DataTable dbGetClientProjectsUncompleted(int ClientID, int Year)
        {
            string strSQL =
                    "SELECT\ta.fldProjectID, a.fldProjectYear,\t'LongDesc' =\tCASE ISNULL(a.fldProjectAlias, '!$!$!$') WHEN '!$!$!$' THEN b.fldProjectDescription " +
                    " ELSE b.fldProjectDescription + ' - ' + a.fldProjectAlias END\tFROM tblProject a INNER JOIN valTblProjectDescriptions b ON\ta.fldProjectDescriptionID = b.fldProjectDescId INNER JOIN\ttblContacts c " +
                    " ON\ta.fldProjectContactID = c.fldContactID WHERE c.fldContactID = @ClientID and a.fldProjectYear = @Year and a.fldProjectCompleted = 0\tORDER BY a.fldProjectYear Desc, LongDesc";

            Open();
            CreateParameters(2);
            AddParameters(0, "@ClientID", SqlDbType.Int, ClientID);
            AddParameters(1, "@Year", SqlDbType.Int, Year);
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns the description ID stored on the project. The result is unboxed with (int), so a
        /// missing project or a NULL column makes the cast throw instead of returning a default.
        /// </summary>
        public int dbGetProjectDescriptionID(int ProjectID)
        {
            string strSQL =
                "SELECT fldProjectDescriptionID FROM tblProject WHERE fldProjectID = @ProjectID";
            Open();
            CreateParameters(1);
            AddParameters(0, "@ProjectID", SqlDbType.Int, ProjectID);
            return (int)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Reads a company-wide flag. The query has no WHERE clause, so it can match every row of
        /// tblMyCompanyInfo, and only the single scalar value comes back. A NULL flag or an empty
        /// table makes the (bool) cast throw.
        /// </summary>
        public bool dbCopyProjectNotes()
        {
            string strSQL =
                "SELECT fldCopyProjectNotes FROM tblMyCompanyInfo";
            Open();
            return (bool)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Same pattern as dbCopyProjectNotes, but for the budget-copy flag. Being unfiltered, it
        /// relies on the company-info table having the row the scalar read comes from.
        /// </summary>
        public bool dbCopyBudgetInfo()
        {
            string strSQL =
                "SELECT fldCopyBudgetInfo FROM tblMyCompanyInfo";
            Open();
            return (bool)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Reads its flag from tblMyCompanyInfo2, a different table from the other settings reads.
        /// It has the same unfiltered single-value rule and the same exception on NULL or no row.
        /// </summary>
        public bool dbAutoCreateProjectStatusOnReceived()
        {
            string strSQL =
                "SELECT fldAutoCreateProjectStatusOnReceived FROM tblMyCompanyInfo2";
            Open();
            return (bool)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Marks one project complete and stamps fldProjectCompleteDate with the server clock
        /// (GetDate()), not the client clock. Running it again on a completed project overwrites
        /// the completion date.
        /// </summary>
        public void dbCompleteProject(int ProjectID)
        {
            string strSQL =
                "UPDATE tblProject SET fldProjectCompleted = 1, fldProjectCompleteDate = GetDate() FROM tblProject WHERE fldProjectID = @ProjectID";
            Open();
            CreateParameters(1);
            AddParameters(0, "@ProjectID", SqlDbType.Int, ProjectID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Inserts one tblProject row from 57 arguments. Each argument maps to one column through a
        /// same-named placeholder, with one exception: ProjectWorkCodeID is written to
        /// fldProjectRateID. Every DateTime argument is sent as SQL datetime, so values below that
        /// type's range, such as default(DateTime), cannot be stored.
        /// </summary>
        public void dbCreateProject(int ProjectContactID, int ProjectYear,
            int ProjectDescriptionID, bool ProjectEstimates, DateTime ProjectDueDate,
            DateTime Project1stExtentionDueDate, DateTime Project2ndExtentionDueDate,
            DateTime ProjectEstimate1stQuarterDueDate, DateTime ProjectEstimate2ndQuarterDueDate,
            DateTime ProjectEstimate3rdQuarterDueDate, DateTime ProjectEstimate4thQuarterDueDate,
            string ProjectAlias, int ProjectEmployeeID, int ProjectType, DateTime ProjectReceived,
            bool ProjectReminderOn, int ProjectReminderUnit, int ProjectReminderValue, bool ProjectPopup,
            int ProjectPopupValue, int ProjectPopupUnit, bool ProjectNotUnprocessedOn,
            bool ProjectUnprocessedOn, int ProjectUnprocessedUnit, int ProjectUnprocessedValue, bool ProjectEstimateTaskListOn,
            int ProjectEstimateTaskListUnit, int ProjectEstimateTaskListValue, bool ProjectEstimatePopupOn,
            int ProjectEstimatePopupUnit, int ProjectEstimatePopupValue, int CreatedByID,
            bool ProjectActivityListRed, int ProjectActivityListRedHour, float ProjectActivityListRedCost, float ProjectActivityListRedPrice,
            bool ProjectActivityListYellow, int ProjectActivityListYellowHour, float ProjectActivityListYellowCost, float ProjectActivityListYellowPrice,
            bool ProjectPopupReminderRed, int ProjectPopupReminderRedHour, float ProjectPopupReminderRedCost, float ProjectPopupReminderRedPrice,
            bool ProjectPopupReminderYellow, int ProjectPopupReminderYellowHour, float ProjectPopupReminderYellowCost, float ProjectPopupReminderYellowPrice,
            int ProjectActivityListRedCostStaff, int ProjectActivityListRedPriceStaff,
            int ProjectActivityListYellowCostStaff, int ProjectActivityListYellowPriceStaff, int ProjectWorkCodeID, int ReminderDeliveryYellowAlert,
            int ReminderDeliveryRedAlert, int ActivityListDeliveryYellowAlert, int ActivityListDeliveryRedAlert
            )
        {
            // The column list and the VALUES list pair up by position, 57 columns to 57
            // placeholders. Adding a column means adding a placeholder at the same position, an
            // AddParameters call and one more slot in CreateParameters. Several column names spell
            // "Statust" and "Extention" as the table does, so the text must not be corrected here
            // alone.
            string strSQL =
                "INSERT INTO tblProject (" +
                "fldProjectContactID, fldProjectYear, fldProjectDescriptionID, fldProjectEstimates, fldProjectDueDate, fldProject1stExtentionDueDate, " +
                "fldProject2ndExtentionDueDate, fldProjectEstimate1stQuarterDueDate, " +
                " fldProjectEstimate2ndQuarterDueDate, fldProjectEstimate3rdQuarterDueDate, " +
                "fldProjectEstimate4thQuarterDueDate, fldProjectAlias, fldProjectEmployeeID, fldProjectType, fldProjectReceivedDate, " +
                "fldProjectReminderOn, fldProjectReminderUnit, fldProjectReminderValue, fldProjectPopup, fldProjectPopupValue, " +
                "fldProjectPopupUnit, fldProjecStatustNotUnprocessedTaskListOn, fldProjecStatustUnprocessedTaskListOn, " +
                "fldProjecStatustUnprocessedTaskListUnit, " +
                "fldProjecStatustUnprocessedTaskListValue, fldProjectEstimateTaskListOn, " +
                "fldProjectEstimateTaskListUnit, fldProjectEstimateTaskListValue, fldProjectEstimatePopupOn, " +
                "fldProjectEstimatePopupUnit, fldProjectEstimatePopupValue, fldProjectCreatedByID, " +
                "fldProjectActivityListRed, " +
                "fldProjectActivityListRedHour, fldProjectActivityListRedCost, fldProjectActivityListRedPrice, " +
                "fldProjectActivityListYellow, fldProjectActivityListYellowHour, fldProjectActivityListYellowCost, " +
                "fldProjectActivityListYellowPrice, fldProjectPopupReminderRed, fldProjectPopupReminderRedHour, " +
                "fldProjectPopupReminderRedCost, fldProjectPopupReminderRedPrice, fldProjectPopupReminderYellow, " +
                "fldProjectPopupReminderYellowHour, fldProjectPopupReminderYellowCost, fldProjectPopupReminderYellowPrice, " +
                "fldProjectActivityListRedCostStaff, fldProjectActivityListRedPriceStaff, fldProjectActivityListYellowCostStaff, " +
                "fldProjectActivityListYellowPriceStaff, fldProjectRateID, " +
                "fldReminderDeliveryYellowAlert, " +
                "fldReminderDeliveryRedAlert, " +
                "fldActivityListDeliveryYellowAlert, " +
                "fldActivityListDeliveryRedAlert " +
                ") " +
                "VALUES (" +
                "@ProjectContactID, @ProjectYear,\t@ProjectDescriptionID, @ProjectEstimates, @ProjectDueDate, " +
                "@Project1stExtentionDueDate, @Project2ndExtentionDueDate, @ProjectEstimate1stQuarterDueDate, " +
                " @ProjectEstimate2ndQuarterDueDate, @ProjectEstimate3rdQuarterDueDate, @ProjectEstimate4thQuarterDueDate, " +
                "@ProjectAlias, @ProjectEmployeeID, @ProjectType, @ProjectReceived, @ProjectReminderOn, @ProjectReminderUnit, " +
                "@ProjectReminderValue, @ProjectPopup, @ProjectPopupValue, @ProjectPopupUnit, @ProjectNotUnprocessedOn, " +
                "@ProjectUnprocessedOn, @ProjectUnprocessedUnit, @ProjectUnprocessedValue, @ProjectEstimateTaskListOn, " +
                "@ProjectEstimateTaskListUnit, @ProjectEstimateTaskListValue, @ProjectEstimatePopupOn, @ProjectEstimatePopupUnit, " +
                "@ProjectEstimatePopupValue, @CreatedByID, " +
                "@ProjectActivityListRed, @ProjectActivityListRedHour, @ProjectActivityListRedCost, @ProjectActivityListRedPrice, " +
                "@ProjectActivityListYellow, @ProjectActivityListYellowHour, @ProjectActivityListYellowCost, " +
                "@ProjectActivityListYellowPrice, @ProjectPopupReminderRed, @ProjectPopupReminderRedHour, " +
                "@ProjectPopupReminderRedCost, @ProjectPopupReminderRedPrice, @ProjectPopupReminderYellow, " +
                "@ProjectPopupReminderYellowHour, @ProjectPopupReminderYellowCost, @ProjectPopupReminderYellowPrice, " +
                "@ProjectActivityListRedCostStaff, @ProjectActivityListRedPriceStaff, @ProjectActivityListYellowCostStaff, " +
                "@ProjectActivityListYellowPriceStaff, @ProjectWorkCodeID, " +
                "@ReminderDeliveryYellowAlert, " +
                "@ReminderDeliveryRedAlert, " +
                "@ActivityListDeliveryYellowAlert, " +
                "@ActivityListDeliveryRedAlert " +
                ")";

            Open();
            // 57 slots, indices 0 through 56, one for each placeholder in the VALUES list. The
            // indices below follow the same order as the placeholders, though the binding itself
            // is by name.
            CreateParameters(57);
            AddParameters(0, "@ProjectContactID", SqlDbType.Int, ProjectContactID);
            AddParameters(1, "@ProjectYear", SqlDbType.Int, ProjectYear);
            AddParameters(2, "@ProjectDescriptionID", SqlDbType.Int, ProjectDescriptionID);
            AddParameters(3, "@ProjectEstimates", SqlDbType.Bit, ProjectEstimates);
            AddParameters(4, "@ProjectDueDate", SqlDbType.DateTime, ProjectDueDate);
            AddParameters(5, "@Project1stExtentionDueDate", SqlDbType.DateTime, Project1stExtentionDueDate);
            AddParameters(6, "@Project2ndExtentionDueDate", SqlDbType.DateTime, Project2ndExtentionDueDate);
            AddParameters(7, "@ProjectEstimate1stQuarterDueDate", SqlDbType.DateTime, ProjectEstimate1stQuarterDueDate);
            AddParameters(8, "@ProjectEstimate2ndQuarterDueDate", SqlDbType.DateTime, ProjectEstimate2ndQuarterDueDate);
            AddParameters(9, "@ProjectEstimate3rdQuarterDueDate", SqlDbType.DateTime, ProjectEstimate3rdQuarterDueDate);
            AddParameters(10, "@ProjectEstimate4thQuarterDueDate", SqlDbType.DateTime, ProjectEstimate4thQuarterDueDate);
            // The alias is the text the LongDesc queries append after ' - '. A stored NULL alias
            // shows as the bare description there, while an empty string leaves a trailing
            // separator.
            AddParameters(11, "@ProjectAlias", SqlDbType.NVarChar, ProjectAlias);
            AddParameters(12, "@ProjectEmployeeID", SqlDbType.Int, ProjectEmployeeID);
            AddParameters(13, "@ProjectType", SqlDbType.Int, ProjectType);
            AddParameters(14, "@ProjectReceived", SqlDbType.DateTime, ProjectReceived);
            AddParameters(15, "@ProjectReminderOn", SqlDbType.Bit, ProjectReminderOn);
            AddParameters(16, "@ProjectReminderUnit", SqlDbType.Int, ProjectReminderUnit);
            AddParameters(17, "@ProjectReminderValue", SqlDbType.Int, ProjectReminderValue);
            AddParameters(18, "@ProjectPopup", SqlDbType.Bit, ProjectPopup);
            AddParameters(19, "@ProjectPopupValue", SqlDbType.Int, ProjectPopupValue);
            AddParameters(20, "@ProjectPopupUnit", SqlDbType.Int, ProjectPopupUnit);
            AddParameters(21, "@ProjectNotUnprocessedOn", SqlDbType.Bit, ProjectNotUnprocessedOn);
            AddParameters(22, "@ProjectUnprocessedOn", SqlDbType.Bit, ProjectUnprocessedOn);
            AddParameters(23, "@ProjectUnprocessedUnit", SqlDbType.Int, ProjectUnprocessedUnit);
            AddParameters(24, "@ProjectUnprocessedValue", SqlDbType.Int, ProjectUnprocessedValue);
            AddParameters(25, "@ProjectEstimateTaskListOn", SqlDbType.Bit, ProjectEstimateTaskListOn);
            AddParameters(26, "@ProjectEstimateTaskListUnit", SqlDbType.Int, ProjectEstimateTaskListUnit);
            AddParameters(27, "@ProjectEstimateTaskListValue", SqlDbType.Int, ProjectEstimateTaskListValue);
            AddParameters(28, "@ProjectEstimatePopupOn", SqlDbType.Bit, ProjectEstimatePopupOn);
            AddParameters(29, "@ProjectEstimatePopupUnit", SqlDbType.Int, ProjectEstimatePopupUnit);
            AddParameters(30, "@ProjectEstimatePopupValue", SqlDbType.Int, ProjectEstimatePopupValue);
            AddParameters(31, "@CreatedByID", SqlDbType.Int, CreatedByID);
            AddParameters(32, "@ProjectActivityListRed", SqlDbType.Bit, ProjectActivityListRed);
            AddParameters(33, "@ProjectActivityListRedHour", SqlDbType.Int, ProjectActivityListRedHour);
            // The cost and price arguments are single-precision floats sent as SqlDbType.Float,
            // which is an 8-byte double. Widening keeps the single's binary value, so 0.1f is
            // stored as about 0.100000001490116 rather than 0.1.
            AddParameters(34, "@ProjectActivityListRedCost", SqlDbType.Float, ProjectActivityListRedCost);
            AddParameters(35, "@ProjectActivityListRedPrice", SqlDbType.Float, ProjectActivityListRedPrice);
            AddParameters(36, "@ProjectActivityListYellow", SqlDbType.Bit, ProjectActivityListYellow);
            AddParameters(37, "@ProjectActivityListYellowHour", SqlDbType.Int, ProjectActivityListYellowHour);
            AddParameters(38, "@ProjectActivityListYellowCost", SqlDbType.Float, ProjectActivityListYellowCost);
            AddParameters(39, "@ProjectActivityListYellowPrice", SqlDbType.Float, ProjectActivityListYellowPrice);
            AddParameters(40, "@ProjectPopupReminderRed", SqlDbType.Bit, ProjectPopupReminderRed);
            AddParameters(41, "@ProjectPopupReminderRedHour", SqlDbType.Int, ProjectPopupReminderRedHour);
            AddParameters(42, "@ProjectPopupReminderRedCost", SqlDbType.Float, ProjectPopupReminderRedCost);
            AddParameters(43, "@ProjectPopupReminderRedPrice", SqlDbType.Float, ProjectPopupReminderRedPrice);
            AddParameters(44, "@ProjectPopupReminderYellow", SqlDbType.Bit, ProjectPopupReminderYellow);
            AddParameters(45, "@ProjectPopupReminderYellowHour", SqlDbType.Int, ProjectPopupReminderYellowHour);
            AddParameters(46, "@ProjectPopupReminderYellowCost", SqlDbType.Float, ProjectPopupReminderYellowCost);
            AddParameters(47, "@ProjectPopupReminderYellowPrice", SqlDbType.Float, ProjectPopupReminderYellowPrice);
            AddParameters(48, "@ProjectActivityListRedCostStaff", SqlDbType.Int, ProjectActivityListRedCostStaff);
            AddParameters(49, "@ProjectActivityListRedPriceStaff", SqlDbType.Int, ProjectActivityListRedPriceStaff);
            AddParameters(50, "@ProjectActivityListYellowCostStaff", SqlDbType.Int, ProjectActivityListYellowCostStaff);
            AddParameters(51, "@ProjectActivityListYellowPriceStaff", SqlDbType.Int, ProjectActivityListYellowPriceStaff);
            // Although the placeholder is named for the work code, the column list puts this value
            // into fldProjectRateID.
            AddParameters(52, "@ProjectWorkCodeID", SqlDbType.Int, ProjectWorkCodeID);
            AddParameters(53, "@ReminderDeliveryYellowAlert", SqlDbType.Int, ReminderDeliveryYellowAlert);
            AddParameters(54, "@ReminderDeliveryRedAlert", SqlDbType.Int, ReminderDeliveryRedAlert);
            AddParameters(55, "@ActivityListDeliveryYellowAlert", SqlDbType.Int, ActivityListDeliveryYellowAlert);
            AddParameters(56, "@ActivityListDeliveryRedAlert", SqlDbType.Int, ActivityListDeliveryRedAlert);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// An assignment here is a tblProjectStatus row. Its text comes from valTblProjectStatuses
        /// through fldStatusDescriptionID. The inner join returns no row, and so a null from the
        /// cast, when the status has no matching description.
        /// </summary>
        public string dbGetAssignmentDesc(int AssignmentID)
        {
            string strSQL =
                "SELECT VPS.fldProjectStatusDesc FROM tblProjectStatus PS INNER JOIN valTblProjectStatuses VPS ON VPS.fldProjectStatusDescID = PS.fldStatusDescriptionID WHERE PS.fldStatusID = @AssignmentID";
            Open();
            CreateParameters(1);
            AddParameters(0, "@AssignmentID", SqlDbType.Int, AssignmentID);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Same lookup as dbGetAssignmentDesc, but it returns the status ID and the description as
        /// a DataTable. That gives callers an empty table instead of a null when nothing matches.
        /// </summary>
        public DataTable dbGetAssignment(int AssignmentID)
        {
            string strSQL =
                "SELECT PS.fldStatusID, VPS.fldProjectStatusDesc FROM tblProjectStatus PS INNER JOIN valTblProjectStatuses VPS ON VPS.fldProjectStatusDescID = PS.fldStatusDescriptionID WHERE PS.fldStatusID = @AssignmentID";
            Open();
            CreateParameters(1);
            AddParameters(0, "@AssignmentID", SqlDbType.Int, AssignmentID);
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Walks from the project through tblProjectStatusRelation to each linked status and then
        /// to its description. Statuses whose description is missing drop out of the inner join.
        /// The query has no ORDER BY, so row order is whatever the server returns.
        /// </summary>
        public DataTable dbGetProjectAssignments(int ProjectID)
        {
            string strSQL =
                "SELECT PS.fldStatusID, VPS.fldProjectStatusDesc FROM tblProjectStatus PS " +
                "INNER JOIN tblProjectStatusRelation PSR ON PSR.fldProjectStatusID = PS.fldStatusID INNER JOIN tblProject P " +
                "ON P.fldProjectID = PSR.fldProjectID INNER JOIN valTblProjectStatuses VPS ON VPS.fldProjectStatusDescID = " +
                "PS.fldStatusDescriptionID WHERE P.fldProjectID = @ProjectID";
            Open();
            CreateParameters(1);
            AddParameters(0, "@ProjectID", SqlDbType.Int, ProjectID);
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Same joins as dbGetProjectAssignments, kept to statuses with fldStatusCompleted = 0. A
        /// NULL completed flag fails that test, so such rows are not treated as open.
        /// </summary>
        public DataTable dbGetProjectOpenAssignments(int ProjectID)
        {
            string strSQL =
                "SELECT PS.fldStatusID, VPS.fldProjectStatusDesc " +
                "FROM tblProjectStatus PS INNER JOIN tblProjectStatusRelation PSR ON PSR.fldProjectStatusID = PS.fldStatusID INNER JOIN tblProject P " +
                "ON P.fldProjectID = PSR.fldProjectID INNER JOIN valTblProjectStatuses VPS ON VPS.fldProjectStatusDescID = PS.fldStatusDescriptionID " +
                "WHERE fldStatusCompleted = 0 AND P.fldProjectID = @ProjectID";
            Open();
            CreateParameters(1);
            AddParameters(0, "@ProjectID", SqlDbType.Int, ProjectID);
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Only the project comes from the caller. The employee filter uses the inherited
        /// EmployeeID, so the result is the current employee's open assignments on that project.
        /// </summary>
        public DataTable dbGetEmployeeProjectOpenAssignments(int ProjectID)
        {
            string strSQL =
                "SELECT PS.fldStatusID, VPS.fldProjectStatusDesc " +
                "FROM tblProjectStatus PS INNER JOIN tblProjectStatusRelation PSR ON PSR.fldProjectStatusID = PS.fldStatusID INNER JOIN tblProject P " +
                "ON P.fldProjectID = PSR.fldProjectID INNER JOIN valTblProjectStatuses VPS ON VPS.fldProjectStatusDescID = PS.fldStatusDescriptionID " +
                "WHERE fldStatusCompleted = 0 AND P.fldProjectID = @ProjectID AND PS.fldStatusEmployeeID = @EmployeeID";
            Open();
            CreateParameters(2);
            AddParameters(0, "@ProjectID", SqlDbType.Int, ProjectID);
            AddParameters(1, "@EmployeeID", SqlDbType.Int, EmployeeID);
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Same as dbGetEmployeeProjectOpenAssignments but without the completed test. It returns
        /// every assignment of the current employee on the project, finished or not.
        /// </summary>
        public DataTable dbGetEmployeeProjectAllAssignments(int ProjectID)
        {
            string strSQL =
                "SELECT PS.fldStatusID, VPS.fldProjectStatusDesc " +
                "FROM tblProjectStatus PS INNER JOIN tblProjectStatusRelation PSR ON PSR.fldProjectStatusID = PS.fldStatusID INNER JOIN tblProject P " +
                "ON P.fldProjectID = PSR.fldProjectID INNER JOIN valTblProjectStatuses VPS ON VPS.fldProjectStatusDescID = PS.fldStatusDescriptionID " +
                "WHERE P.fldProjectID = @ProjectID AND PS.fldStatusEmployeeID = @EmployeeID";
            Open();
            CreateParameters(2);
            AddParameters(0, "@ProjectID", SqlDbType.Int, ProjectID);
            AddParameters(1, "@EmployeeID", SqlDbType.Int, EmployeeID);
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Picks one open assignment of the current employee on the project. TOP 1 with ascending
        /// fldStatusBeginDate selects the earliest-begun one: of two open rows begun on day 3 and
        /// day 5, the day 3 row wins. SQL Server sorts NULL first in ascending order, so a row with
        /// no begin date is picked ahead of dated ones.
        /// </summary>
        public DataTable dbGetEmployeeCurrentOpenAssignment(int ProjectID)
        {
            string strSQL =
                "SELECT Top 1 PS.fldStatusID, VPS.fldProjectStatusDesc " +
                "FROM tblProjectStatus PS INNER JOIN tblProjectStatusRelation PSR ON PSR.fldProjectStatusID = PS.fldStatusID INNER JOIN tblProject P " +
                "ON P.fldProjectID = PSR.fldProjectID INNER JOIN valTblProjectStatuses VPS ON VPS.fldProjectStatusDescID = PS.fldStatusDescriptionID " +
                "WHERE fldStatusCompleted = 0 AND P.fldProjectID = @ProjectID AND PS.fldStatusEmployeeID = @EmployeeID " +
                "ORDER BY fldStatusBeginDate";
            Open();
            CreateParameters(2);
            AddParameters(0, "@ProjectID", SqlDbType.Int, ProjectID);
            AddParameters(1, "@EmployeeID", SqlDbType.Int, EmployeeID);
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Counts the current employee's open assignments on the project. COUNT always yields one
        /// row, so the scalar is never missing, and Convert.ToInt64 widens the SQL int. This query
        /// does not join valTblProjectStatuses, so statuses without a description row are counted
        /// here but left out of dbGetEmployeeProjectOpenAssignments.
        /// </summary>
        public long dbEmployeeOpenAssignmentCount(int ProjectID)
        {
            string strSQL =
                "SELECT COUNT(fldStatusID) as Total " +
                "FROM tblProjectStatus PS INNER JOIN tblProjectStatusRelation PSR ON PSR.fldProjectStatusID = PS.fldStatusID INNER JOIN tblProject P " +
                "ON P.fldProjectID = PSR.fldProjectID " +
                "WHERE fldStatusCompleted = 0 AND P.fldProjectID = @ProjectID AND PS.fldStatusEmployeeID = @EmployeeID";
            Open();
            CreateParameters(2);
            AddParameters(0, "@ProjectID", SqlDbType.Int, ProjectID);
            AddParameters(1, "@EmployeeID", SqlDbType.Int, EmployeeID);
            return Convert.ToInt64(ExecuteScalar(strSQL, CommandType.Text));
        }

        /// <summary>
        /// Lists the statuses linked to one project description through
        /// tblProjectDescriptionStatusRelationships, always leaving out status ID 1. The order is
        /// the link's own sort order, then the status's sort order, then its text, so a description
        /// can order its statuses differently from the global list.
        /// </summary>
        public DataTable dbGetProjectDescAssignmentGroup(int ProjectDescID)
        {
            string strSQL =
                "SELECT PS.fldProjectStatusDescID, PS.fldProjectStatusDesc FROM valTblProjectStatuses PS INNER JOIN tblProjectDescriptionStatusRelationships SR " +
                "ON PS.fldProjectStatusDescID = SR.fldProjectStatusID WHERE PS.fldProjectStatusDescID <> 1 AND SR.fldProjectDescriptionID = @ProjectDescID " +
                "ORDER BY SR.fldSortOrder, PS.fldSortOrder, PS.fldProjectStatusDesc";
            Open();
            CreateParameters(1);
            AddParameters(0, "@ProjectDescID", SqlDbType.Int, ProjectDescID);
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Without a description, it returns every status marked current, again leaving out ID 1,
        /// in global sort order and then by text. Unlike the overload above, this one checks
        /// fldCurrent.
        /// </summary>
        public DataTable dbGetProjectDescAssignmentGroup()
        {
            string strSQL =
                "SELECT fldProjectStatusDescID, fldProjectStatusDesc FROM valTblProjectStatuses WHERE fldCurrent = 1 " +
                "AND fldProjectStatusDescID <> 1 ORDER BY fldSortOrder, fldProjectStatusDesc";
            Open();
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns only the description ID of each status linked to the project. The project is
        /// fixed, so the first sort key has one value, and rows effectively come back in
        /// fldStatusID order. The join to valTblProjectStatuses drops statuses with no description
        /// row even though none of its columns are selected.
        /// </summary>
        public DataTable dbGetProjectAssignmentsDescID(int ProjectID)
        {
            string strSQL =
                "SELECT PS.fldStatusDescriptionID FROM tblProject P INNER JOIN tblProjectStatusRelation PSR " +
                "ON P.fldProjectID = PSR.fldProjectID INNER JOIN tblProjectStatus PS ON PS.fldStatusID = PSR.fldProjectStatusID " +
                "INNER JOIN valTblProjectStatuses VPS ON VPS.fldProjectStatusDescID = PS.fldStatusDescriptionID WHERE " +
                "P.fldProjectID = @ProjectID ORDER BY PSR.fldProjectID, PS.fldStatusID";
            Open();
            CreateParameters(1);
            AddParameters(0, "@ProjectID", SqlDbType.Int, ProjectID);
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// The WHERE clause tests SR.fldProjectDescriptionID, and NULL-extended rows from the LEFT
        /// JOIN fail that equality. So only statuses linked to the description remain, the same
        /// rows as dbGetProjectDescAssignmentGroup(int) but with the ID column alone.
        /// </summary>
        public DataTable dbGetProjectAssignmentGroup(int ProjectDescID)
        {
            string strSQL =
                "SELECT PS.fldProjectStatusDescID FROM valTblProjectStatuses PS LEFT JOIN tblProjectDescriptionStatusRelationships SR " +
                "ON PS.fldProjectStatusDescID = fldProjectStatusID WHERE fldProjectStatusDescID <> 1 AND SR.fldProjectDescriptionID = @ProjectDescID " +
                "ORDER BY SR.fldSortOrder, PS.fldSortOrder, PS.fldProjectStatusDesc";
            Open();
            CreateParameters(1);
            AddParameters(0, "@ProjectDescID", SqlDbType.Int, ProjectDescID);
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Completes one status row, writing the server time to both the end-date and end-time
        /// columns. Calling it on a completed row overwrites those stamps.
        /// </summary>
        public void dbCompleteAssignment(int AssignmentID)
        {
            string strSQL =
                "UPDATE tblProjectStatus SET fldStatusCompleted = 1, fldStatusEndDate = GetDate(), fldStatusEndTime = GetDate() WHERE fldStatusID = " +
                "@AssignmentID";
            Open();
            CreateParameters(1);
            AddParameters(0, "@AssignmentID", SqlDbType.Int, AssignmentID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Completes every status linked to the project through the relation table. It sets
        /// fldStatusCompletedBy to the literal 1, not to the current employee. Rows that were
        /// already complete are updated too, so their end stamps move to now.
        /// </summary>
        public void dbCompleteAllProjectAssignments(int ProjectID)
        {
            string strSQL =
                "UPDATE PS SET fldStatusCompleted = 1, fldStatusCompletedBy = 1, fldStatusEndTime = GetDate(), " +
                "fldStatusEndDate = GetDate() FROM tblProjectStatus PS INNER JOIN tblProjectStatusRelation PSR ON PS.fldStatusID = PSR.fldProjectStatusID " +
                "WHERE fldProjectID = @ProjectID";
            Open();
            CreateParameters(1);
            AddParameters(0, "@ProjectID", SqlDbType.Int, ProjectID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Inserts a time card with start/end times and a project. The employee is always the
        /// inherited EmployeeID and fldQBDirty is always set. Both rounded amounts are kept to two
        /// decimals, while BillableRate is stored as given.
        /// </summary>
        public void dbCreateTimeCardRecord(int ClientID, string Note, DateTime StartTime, DateTime EndTime, int ProjectID,
        int WorkCodeID, float TotalTime, DateTime Date, float BillableRate, bool Billable, int InvoiceCodeID, float BillableTime, DateTime PayPeriod)
        {
            string strSQL =
            "INSERT INTO tblTimeCard " +
            "( fldTimeCardContactID, fldTimeCardNote, fldTimeCardStartTime, fldTimeCardEndTime, fldQBDirty, fldTimeCardProjectID, " +
            "fldTimeCardWorkCodeID, fldTimeCardTotalTime, fldTimeCardEmployeeID, fldTimeCardDate, " +
            "fldTimeCardBillable, fldTimeCardBillableRate, fldTimeCardInvoiceCodeID, fldTimeCardBillableTime, fldTimeCardPayPeriod ) " +
            "VALUES ( @ClientID, @Note, @StartTime, @EndTime, @Dirty, @ProjectID, @WorkCodeID, @TotalTime, @EmployeeID, @Date, " +
            "@Billable, @BillableRate, @InvoiceCodeID, @BillableTime," +
            "@PayPeriod )";

            Open();
            // Keeps only the time of day. Each time is formatted with the current culture's short
            // time pattern, placed after the fixed base day in the string, and parsed back, so the
            // stored datetime carries that base day. In a culture whose short pattern has no
            // seconds, 14:37:52 becomes 14:37 on the base day. Formatting and parsing both use the
            // current culture, so the two steps agree only while that culture does not change in
            // between.
            StartTime = DateTime.Parse("1899-12-30 " + StartTime.ToShortTimeString());
            EndTime = DateTime.Parse("1899-12-30 " + EndTime.ToShortTimeString());

            CreateParameters(15);
            AddParameters(0, "@ClientID", SqlDbType.Int, ClientID);
            // Size -1 asks for varchar(max), so the note has no length limit, but it is sent as
            // non-Unicode varchar.
            AddParameters(1, "@Note", SqlDbType.VarChar, -1, Note);
            AddParameters(2, "@StartTime", SqlDbType.DateTime, StartTime);
            AddParameters(3, "@EndTime", SqlDbType.DateTime, EndTime);
            // Every insert marks the row dirty. None of the update methods in this class clear the
            // flag.
            AddParameters(4, "@Dirty", SqlDbType.Bit, true);
            AddParameters(5, "@ProjectID", SqlDbType.Int, ProjectID);
            AddParameters(6, "@WorkCodeID", SqlDbType.Int, WorkCodeID);
            // Math.Round widens the float to double and rounds to two places using the default
            // midpoint-to-even rule. So 2.3456 becomes 2.35, and 0.125, which is exact in binary,
            // becomes 0.12 rather than 0.13.
            AddParameters(7, "@TotalTime", SqlDbType.Float, Math.Round(TotalTime, 2));
            AddParameters(8, "@EmployeeID", SqlDbType.Int, EmployeeID);
            // The date is passed as its short date string, so any time of day is dropped before
            // the value reaches the parameter. The string is then turned back into a datetime when
            // the command runs, so its format must match the culture used for that conversion.
            AddParameters(9, "@Date", SqlDbType.DateTime, Date.ToShortDateString());
            AddParameters(10, "@Billable", SqlDbType.Bit, Billable);
            AddParameters(11, "@BillableRate", SqlDbType.Float, BillableRate);
            AddParameters(12, "@InvoiceCodeID", SqlDbType.Int, InvoiceCodeID);
            AddParameters(13, "@BillableTime", SqlDbType.Float, Math.Round(BillableTime, 2));
            AddParameters(14, "@PayPeriod", SqlDbType.DateTime, PayPeriod);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Overload with a project but no start/end times. The time columns are left out of the
        /// INSERT, so the table's own defaults apply to them. There are 13 slots because the two
        /// time placeholders are gone.
        /// </summary>
        public void dbCreateTimeCardRecord(int ClientID, string Note, int ProjectID,
        int WorkCodeID, float TotalTime, DateTime Date, float BillableRate, bool Billable, int InvoiceCodeID, float BillableTime, DateTime PayPeriod)
        {
            string strSQL =
            "INSERT INTO tblTimeCard ( fldTimeCardContactID, fldTimeCardNote, fldQBDirty, fldTimeCardProjectID, fldTimeCardWorkCodeID, fldTimeCardTotalTime, " +
            "fldTimeCardEmployeeID, fldTimeCardDate, fldTimeCardBillable, fldTimeCardBillableRate, fldTimeCardInvoiceCodeID, " +
            "fldTimeCardBillableTime, fldTimeCardPayPeriod ) VALUES ( @ClientID, @Note, @Dirty, @ProjectID, @WorkCodeID, @TotalTime, @EmployeeID, @Date, " +
            "@Billable, @BillableRate, @InvoiceCodeID, @BillableTime," +
            "@PayPeriod )";

            Open();
            CreateParameters(13);
            AddParameters(0, "@ClientID", SqlDbType.Int, ClientID);
            AddParameters(1, "@Note", SqlDbType.VarChar, -1, Note);
            AddParameters(2, "@Dirty", SqlDbType.Bit, true);
            AddParameters(3, "@ProjectID", SqlDbType.Int, ProjectID);
            AddParameters(4, "@WorkCodeID", SqlDbType.Int, WorkCodeID);
            AddParameters(5, "@TotalTime", SqlDbType.Float, Math.Round(TotalTime, 2));
            AddParameters(6, "@EmployeeID", SqlDbType.Int, EmployeeID);
            AddParameters(7, "@Date", SqlDbType.DateTime, Date.ToShortDateString());
            AddParameters(8, "@Billable", SqlDbType.Bit, Billable);
            AddParameters(9, "@BillableRate", SqlDbType.Float, BillableRate);
            AddParameters(10, "@InvoiceCodeID", SqlDbType.Int, InvoiceCodeID);
            AddParameters(11, "@BillableTime", SqlDbType.Float, Math.Round(BillableTime, 2));
            AddParameters(12, "@PayPeriod", SqlDbType.DateTime, PayPeriod);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        public void dbCreateTimeCardRecord(int ClientID, string Note, DateTime StartTime, DateTime EndTime,
        int WorkCodeID, float TotalTime, DateTime Date, float BillableRate, bool Billable, int InvoiceCodeID, float BillableTime, DateTime PayPeriod)
        {
            string strSQL =
            "INSERT INTO tblTimeCard " +
            "( fldTimeCardContactID, fldTimeCardNote, fldTimeCardStartTime, fldTimeCardEndTime, fldQBDirty, fldTimeCardWorkCodeID, fldTimeCardTotalTime, " +
            "fldTimeCardEmployeeID, fldTimeCardDate, fldTimeCardBillable, fldTimeCardBillableRate, fldTimeCardInvoiceCodeID, " +
            "fldTimeCardBillableTime, fldTimeCardPayPeriod ) " +
            "VALUES ( @ClientID, @Note, @StartTime, @EndTime, @Dirty, @WorkCodeID, @TotalTime, @EmployeeID, @Date, " +
            "@Billable, @BillableRate, @InvoiceCodeID, @BillableTime," +
            "@PayPeriod )";

            Open();
            // Same time-only conversion as in the first overload: the date part is replaced by the
            // fixed base day, and seconds survive only if the culture's short time pattern
            // includes them.
            StartTime = DateTime.Parse("1899-12-30 " + StartTime.ToShortTimeString());
            EndTime = DateTime.Parse("1899-12-30 " + EndTime.ToShortTimeString());

            CreateParameters(14);
            AddParameters(0, "@ClientID", SqlDbType.Int, ClientID);
            AddParameters(1, "@Note", SqlDbType.VarChar, -1, Note);
            AddParameters(2, "@StartTime", SqlDbType.DateTime, StartTime);
            AddParameters(3, "@EndTime", SqlDbType.DateTime, EndTime);
            AddParameters(4, "@Dirty", SqlDbType.Bit, true);
            AddParameters(5, "@WorkCodeID", SqlDbType.Int, WorkCodeID);
            AddParameters(6, "@TotalTime", SqlDbType.Float, Math.Round(TotalTime, 2));
            AddParameters(7, "@EmployeeID", SqlDbType.Int, EmployeeID);
            AddParameters(8, "@Date", SqlDbType.DateTime, Date.ToShortDateString());
            AddParameters(9, "@Billable", SqlDbType.Bit, Billable);
            AddParameters(10, "@BillableRate", SqlDbType.Float, BillableRate);
            AddParameters(11, "@InvoiceCodeID", SqlDbType.Int, InvoiceCodeID);
            AddParameters(12, "@BillableTime", SqlDbType.Float, Math.Round(BillableTime, 2));
            AddParameters(13, "@PayPeriod", SqlDbType.DateTime, PayPeriod);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Overload with neither times nor a project, leaving the fewest columns: 12 slots, with
        /// the same rounding, dirty flag and employee rules as the others.
        /// </summary>
        public void dbCreateTimeCardRecord(int ClientID, string Note,
        int WorkCodeID, float TotalTime, DateTime Date, float BillableRate, bool Billable, int InvoiceCodeID, float BillableTime, DateTime PayPeriod)
        {
            string strSQL =
            "INSERT INTO tblTimeCard " +
            "( fldTimeCardContactID, fldTimeCardNote, fldQBDirty, fldTimeCardWorkCodeID, fldTimeCardTotalTime, fldTimeCardEmployeeID, fldTimeCardDate, " +
            "fldTimeCardBillable, fldTimeCardBillableRate, fldTimeCardInvoiceCodeID, fldTimeCardBillableTime, fldTimeCardPayPeriod ) " +
            "VALUES ( @ClientID, @Note, @Dirty, @WorkCodeID, @TotalTime, @EmployeeID, @Date, " +
            "@Billable, @BillableRate, @InvoiceCodeID, @BillableTime," +
            "@PayPeriod )";

            Open();
            CreateParameters(12);
            AddParameters(0, "@ClientID", SqlDbType.Int, ClientID);
            AddParameters(1, "@Note", SqlDbType.VarChar, -1, Note);
            AddParameters(2, "@Dirty", SqlDbType.Bit, true);
            AddParameters(3, "@WorkCodeID", SqlDbType.Int, WorkCodeID);
            AddParameters(4, "@TotalTime", SqlDbType.Float, Math.Round(TotalTime, 2));
            AddParameters(5, "@EmployeeID", SqlDbType.Int, EmployeeID);
            AddParameters(6, "@Date", SqlDbType.DateTime, Date.ToShortDateString());
            AddParameters(7, "@Billable", SqlDbType.Bit, Billable);
            AddParameters(8, "@BillableRate", SqlDbType.Float, BillableRate);
            AddParameters(9, "@InvoiceCodeID", SqlDbType.Int, InvoiceCodeID);
            AddParameters(10, "@BillableTime", SqlDbType.Float, Math.Round(BillableTime, 2));
            AddParameters(11, "@PayPeriod", SqlDbType.DateTime, PayPeriod);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Same as the first overload, with two extra columns for Source and SourceID, which are
        /// stored exactly as given. There are 17 slots, and the two new ones take indices 15 and 16
        /// after the pay period.
        /// </summary>
        public void dbCreateTimeCardRecord(int ClientID, string Note, DateTime StartTime, DateTime EndTime, int ProjectID,
        int WorkCodeID, float TotalTime, DateTime Date, float BillableRate, bool Billable, int InvoiceCodeID, float BillableTime, DateTime PayPeriod,
        int Source, int SourceID)
        {
            string strSQL =
            "INSERT INTO tblTimeCard " +
            "( fldTimeCardContactID, fldTimeCardNote, fldTimeCardStartTime, fldTimeCardEndTime, fldQBDirty, fldTimeCardProjectID, " +
            "fldTimeCardWorkCodeID, fldTimeCardTotalTime, fldTimeCardEmployeeID, fldTimeCardDate, " +
            "fldTimeCardBillable, fldTimeCardBillableRate, fldTimeCardInvoiceCodeID, " +
            "fldTimeCardBillableTime, fldTimeCardPayPeriod, fldTimeCardSource, fldTimeCardSourceID ) " +
            "VALUES ( @ClientID, @Note, @StartTime, @EndTime, @Dirty, @ProjectID, @WorkCodeID, @TotalTime, @EmployeeID, @Date, @Billable, @BillableRate, @InvoiceCodeID, @BillableTime," +
            "@PayPeriod, @Source, @SourceID )";

            Open();
            // Time-only conversion again; the date part of StartTime and EndTime is discarded
            // here, and the calendar day is carried only by the separate Date argument.
            StartTime = DateTime.Parse("1899-12-30 " + StartTime.ToShortTimeString());
            EndTime = DateTime.Parse("1899-12-30 " + EndTime.ToShortTimeString());

            CreateParameters(17);
            AddParameters(0, "@ClientID", SqlDbType.Int, ClientID);
            AddParameters(1, "@Note", SqlDbType.VarChar, -1, Note);
            AddParameters(2, "@StartTime", SqlDbType.DateTime, StartTime);
            AddParameters(3, "@EndTime", SqlDbType.DateTime, EndTime);
            AddParameters(4, "@Dirty", SqlDbType.Bit, true);
            AddParameters(5, "@ProjectID", SqlDbType.Int, ProjectID);
            AddParameters(6, "@WorkCodeID", SqlDbType.Int, WorkCodeID);
            AddParameters(7, "@TotalTime", SqlDbType.Float, Math.Round(TotalTime, 2));
            AddParameters(8, "@EmployeeID", SqlDbType.Int, EmployeeID);
            AddParameters(9, "@Date", SqlDbType.DateTime, Date.ToShortDateString());
            AddParameters(10, "@Billable", SqlDbType.Bit, Billable);
            AddParameters(11, "@BillableRate", SqlDbType.Float, BillableRate);
            AddParameters(12, "@InvoiceCodeID", SqlDbType.Int, InvoiceCodeID);
            AddParameters(13, "@BillableTime", SqlDbType.Float, Math.Round(BillableTime, 2));
            AddParameters(14, "@PayPeriod", SqlDbType.DateTime, PayPeriod);
            AddParameters(15, "@Source", SqlDbType.Int, Source);
            AddParameters(16, "@SourceID", SqlDbType.Int, SourceID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Project without times, plus Source and SourceID: 15 slots. Apart from the two extra
        /// trailing columns it matches the second overload.
        /// </summary>
        public void dbCreateTimeCardRecord(int ClientID, string Note, int ProjectID,
        int WorkCodeID, float TotalTime, DateTime Date, float BillableRate, bool Billable, int InvoiceCodeID, float BillableTime, DateTime PayPeriod,
        int Source, int SourceID)
        {
            string strSQL =
            "INSERT INTO tblTimeCard " +
            "( fldTimeCardContactID, fldTimeCardNote, fldQBDirty, fldTimeCardProjectID, fldTimeCardWorkCodeID, fldTimeCardTotalTime, " +
            "fldTimeCardEmployeeID, fldTimeCardDate, fldTimeCardBillable, fldTimeCardBillableRate, fldTimeCardInvoiceCodeID, " +
            "fldTimeCardBillableTime, fldTimeCardPayPeriod, fldTimeCardSource, fldTimeCardSourceID ) " +
            "VALUES ( @ClientID, @Note, @Dirty, @ProjectID, @WorkCodeID, @TotalTime, @EmployeeID, @Date, @Billable, @BillableRate, @InvoiceCodeID, @BillableTime," +
            "@PayPeriod, @Source, @SourceID )";

            Open();
            CreateParameters(15);
            AddParameters(0, "@ClientID", SqlDbType.Int, ClientID);
            AddParameters(1, "@Note", SqlDbType.VarChar, -1, Note);
            AddParameters(2, "@Dirty", SqlDbType.Bit, true);
            AddParameters(3, "@ProjectID", SqlDbType.Int, ProjectID);
            AddParameters(4, "@WorkCodeID", SqlDbType.Int, WorkCodeID);
            AddParameters(5, "@TotalTime", SqlDbType.Float, Math.Round(TotalTime, 2));
            AddParameters(6, "@EmployeeID", SqlDbType.Int, EmployeeID);
            AddParameters(7, "@Date", SqlDbType.DateTime, Date.ToShortDateString());
            AddParameters(8, "@Billable", SqlDbType.Bit, Billable);
            AddParameters(9, "@BillableRate", SqlDbType.Float, BillableRate);
            AddParameters(10, "@InvoiceCodeID", SqlDbType.Int, InvoiceCodeID);
            AddParameters(11, "@BillableTime", SqlDbType.Float, Math.Round(BillableTime, 2));
            AddParameters(12, "@PayPeriod", SqlDbType.DateTime, PayPeriod);
            AddParameters(13, "@Source", SqlDbType.Int, Source);
            AddParameters(14, "@SourceID", SqlDbType.Int, SourceID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Times without a project, plus Source and SourceID: 16 slots. Apart from the two trailing
        /// columns it matches the third overload.
        /// </summary>
        public void dbCreateTimeCardRecord(int ClientID, string Note, DateTime StartTime, DateTime EndTime,
        int WorkCodeID, float TotalTime, DateTime Date, float BillableRate, bool Billable, int InvoiceCodeID, float BillableTime, DateTime PayPeriod,
        int Source, int SourceID)
        {
            string strSQL =
            "INSERT INTO tblTimeCard " +
            "( fldTimeCardContactID, fldTimeCardNote, fldTimeCardStartTime, fldTimeCardEndTime, fldQBDirty, fldTimeCardWorkCodeID, fldTimeCardTotalTime, " +
            "fldTimeCardEmployeeID, fldTimeCardDate, fldTimeCardBillable, fldTimeCardBillableRate, fldTimeCardInvoiceCodeID, " +
            "fldTimeCardBillableTime, fldTimeCardPayPeriod, fldTimeCardSource, fldTimeCardSourceID ) " +
            "VALUES ( @ClientID, @Note, @StartTime, @EndTime, @Dirty, @WorkCodeID, @TotalTime, @EmployeeID, @Date, @Billable, @BillableRate, @InvoiceCodeID, @BillableTime," +
            "@PayPeriod, @Source, @SourceID )";

            Open();
            StartTime = DateTime.Parse("1899-12-30 " + StartTime.ToShortTimeString());
            EndTime = DateTime.Parse("1899-12-30 " + EndTime.ToShortTimeString());

            CreateParameters(16);
            AddParameters(0, "@ClientID", SqlDbType.Int, ClientID);
            AddParameters(1, "@Note", SqlDbType.VarChar, -1, Note);
            AddParameters(2, "@StartTime", SqlDbType.DateTime, StartTime);
            AddParameters(3, "@EndTime", SqlDbType.DateTime, EndTime);
            AddParameters(4, "@Dirty", SqlDbType.Bit, true);
            AddParameters(5, "@WorkCodeID", SqlDbType.Int, WorkCodeID);
            AddParameters(6, "@TotalTime", SqlDbType.Float, Math.Round(TotalTime, 2));
            AddParameters(7, "@EmployeeID", SqlDbType.Int, EmployeeID);
            AddParameters(8, "@Date", SqlDbType.DateTime, Date.ToShortDateString());
            AddParameters(9, "@Billable", SqlDbType.Bit, Billable);
            AddParameters(10, "@BillableRate", SqlDbType.Float, BillableRate);
            AddParameters(11, "@InvoiceCodeID", SqlDbType.Int, InvoiceCodeID);
            AddParameters(12, "@BillableTime", SqlDbType.Float, Math.Round(BillableTime, 2));
            AddParameters(13, "@PayPeriod", SqlDbType.DateTime, PayPeriod);
            AddParameters(14, "@Source", SqlDbType.Int, Source);
            AddParameters(15, "@SourceID", SqlDbType.Int, SourceID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Neither times nor project, plus Source and SourceID: 14 slots. Across the eight
        /// overloads the optional parts are the time pair, the project and the source pair.
        /// </summary>
        public void dbCreateTimeCardRecord(int ClientID, string Note,
        int WorkCodeID, float TotalTime, DateTime Date, float BillableRate, bool Billable, int InvoiceCodeID, float BillableTime, DateTime PayPeriod,
        int Source, int SourceID)
        {
            string strSQL =
            "INSERT INTO tblTimeCard " +
            "( fldTimeCardContactID, fldTimeCardNote, fldQBDirty, fldTimeCardWorkCodeID, fldTimeCardTotalTime, fldTimeCardEmployeeID, fldTimeCardDate, " +
            "fldTimeCardBillable, fldTimeCardBillableRate, fldTimeCardInvoiceCodeID, " +
            "fldTimeCardBillableTime, fldTimeCardPayPeriod, fldTimeCardSource, fldTimeCardSourceID ) " +
            "VALUES ( @ClientID, @Note, @Dirty, @WorkCodeID, @TotalTime, @EmployeeID, @Date, @Billable, @BillableRate, @InvoiceCodeID, @BillableTime," +
            "@PayPeriod, @Source, @SourceID )";

            Open();
            CreateParameters(14);
            AddParameters(0, "@ClientID", SqlDbType.Int, ClientID);
            AddParameters(1, "@Note", SqlDbType.VarChar, -1, Note);
            AddParameters(2, "@Dirty", SqlDbType.Bit, true);
            AddParameters(3, "@WorkCodeID", SqlDbType.Int, WorkCodeID);
            AddParameters(4, "@TotalTime", SqlDbType.Float, Math.Round(TotalTime, 2));
            AddParameters(5, "@EmployeeID", SqlDbType.Int, EmployeeID);
            AddParameters(6, "@Date", SqlDbType.DateTime, Date.ToShortDateString());
            AddParameters(7, "@Billable", SqlDbType.Bit, Billable);
            AddParameters(8, "@BillableRate", SqlDbType.Float, BillableRate);
            AddParameters(9, "@InvoiceCodeID", SqlDbType.Int, InvoiceCodeID);
            AddParameters(10, "@BillableTime", SqlDbType.Float, Math.Round(BillableTime, 2));
            AddParameters(11, "@PayPeriod", SqlDbType.DateTime, PayPeriod);
            AddParameters(12, "@Source", SqlDbType.Int, Source);
            AddParameters(13, "@SourceID", SqlDbType.Int, SourceID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Reads the client's billing tier multiplier through the contact's fldbillingtierid. No
        /// matching row returns 0. There is no try block here, so a NULL multiplier makes
        /// float.Parse throw a FormatException to the caller.
        /// </summary>
        public float dbGetBillingMultiplier(int ClientID)
        {
            string strSQL =
                "SELECT b.fldBillingTierMultiplier FROM tblcontacts a INNER JOIN valtblbillingtiers b ON a.fldbillingtierid = b.fldbillingtierid WHERE " +
                "fldContactID = @ClientID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@ClientID", SqlDbType.Int, ClientID);
            // The null test covers only a missing row. A NULL column comes back as DBNull, whose
            // ToString is empty, and float.Parse("") throws. Parsing the text also uses the
            // current culture's decimal separator.
            if (ExecuteScalar(strSQL, CommandType.Text) != null)
            {
                return float.Parse(ExecuteScalar(strSQL, CommandType.Text).ToString());
            }
            else
                return 0;
        }

        /// <summary>
        /// Looks up the client rate for this work code, the current employee and the project in
        /// tblprojectrates. No row returns 0. A NULL rate reaches Convert.ToSingle as DBNull and
        /// throws InvalidCastException.
        /// </summary>
        public float dbGetProjectRate(int ProjectID, int WorkCodeID)
        {
            string strSQL =
                "SELECT fldclientrate FROM tblprojectrates WHERE fldWorkCodeID = @WorkCodeID AND fldEmployeeID = @EmployeeID AND " +
                "fldProjectID = @ProjectId";

            Open();
            CreateParameters(3);
            AddParameters(0, "@WorkCodeID", SqlDbType.Int, WorkCodeID);
            AddParameters(1, "@EmployeeID", SqlDbType.Int, EmployeeID);
            AddParameters(2, "@ProjectId", SqlDbType.Int, ProjectID);
            if (ExecuteScalar(strSQL, CommandType.Text) != null)
            {
                return Convert.ToSingle(ExecuteScalar(strSQL, CommandType.Text));
            }
            else
            {
                return 0;
            }
        }

        /// <summary>
        /// Finds the current employee's billing rate for a work code, choosing the amount column
        /// from the client's rate tier. Everything is inside one try block, so any failure,
        /// including a connection error, returns 0, and callers cannot tell an error apart from a
        /// zero rate.
        /// </summary>
        public float dbGetBillingTierRate(int ClientID, int WorkCodeID)
        {
            string strSQL;

            try
            {
                strSQL =
                     "SELECT " +
                     "fldbillingratetierid FROM " +
                     "tblcontacts WHERE " +
                     "fldContactID = @ClientID";
                Open();
                CreateParameters(1);
                AddParameters(0, "@ClientID", SqlDbType.Int, ClientID);
                int intTier;
                // A client with no row or a NULL tier counts as tier 0, which falls to the default
                // branch below and so uses the base rate.
                if (ExecuteScalar(strSQL, CommandType.Text) is System.DBNull || ExecuteScalar(strSQL, CommandType.Text) == null)
                {
                    intTier = 0;
                }
                else
                {
                    // A direct unboxing cast: if fldbillingratetierid is not an int column, this
                    // throws, and the catch turns the result into 0.
                    intTier = (int)ExecuteScalar(strSQL, CommandType.Text);
                }

                // Tier 1 and tier 2 each read their own amount column; any other value, including
                // 0 and 3, reads fldbillingrateamount. For example, a client on tier 2 billing
                // work code 7 gets fldbillingratetier2amount from the current employee's row for
                // code 7.
                switch (intTier)
                {
                    case 1:
                        strSQL =
                            "SELECT fldbillingratetier1amount from tblEmployeeBillingRates WHERE fldBillingRateEmployeeID = @EmployeeID AND fldBillingRateWorkCodeID = @WorkCodeID";
                        break;
                    case 2:
                        strSQL =
                            "SELECT fldbillingratetier2amount from tblEmployeeBillingRates WHERE fldBillingRateEmployeeID = @EmployeeID AND fldBillingRateWorkCodeID = @WorkCodeID";
                        break;
                    default:
                        strSQL =
                            "SELECT fldbillingrateamount from tblEmployeeBillingRates WHERE fldBillingRateEmployeeID = @EmployeeID AND fldBillingRateWorkCodeID = @WorkCodeID";
                        break;
                }

                // The second query uses only @EmployeeID and @WorkCodeID, so the parameter list is
                // set up afresh with two slots, and @ClientID from the first query is not among
                // them.
                CreateParameters(2);
                AddParameters(0, "@EmployeeID", SqlDbType.Int, EmployeeID);
                AddParameters(1, "@WorkCodeID", SqlDbType.Int, WorkCodeID);
                // A missing rate row returns 0 through the else branch. A NULL rate gives DBNull,
                // whose text is empty, and float.Parse("") throws, which the catch also turns into
                // 0.
                if (ExecuteScalar(strSQL, CommandType.Text) != null)
                    return float.Parse(ExecuteScalar(strSQL, CommandType.Text).ToString());
                else
                    return 0;
            }
            catch
            {
                // Every exception from either query or from parsing ends here as 0.
                return 0;
            }
        }


        /// <summary>
        /// Returns the unit price of a work code, or 0 when the code does not exist. A NULL price
        /// reaches Convert.ToSingle as DBNull and throws.
        /// </summary>
        public float dbGetWorkCodeRate(int WorkCodeID)
        {
            string strSQL =
                "SELECT fldUnitPrice FROM valTblWorkCodes WHERE fldWorkCodeID = @WorkCodeID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@WorkCodeID", SqlDbType.Int, WorkCodeID);
            if (ExecuteScalar(strSQL, CommandType.Text) != null)
            {
                return Convert.ToSingle(ExecuteScalar(strSQL, CommandType.Text));
            }
            else
            {
                return 0;
            }
        }

        /// <summary>
        /// Lists current work codes, sorted by their numeric sort key and then by description.
        /// </summary>
        public DataTable dbGetWorkCodes()
        {
            string strSQL =
                "SELECT fldWorkCodeID, fldWorkCodeNumeric, fldWorkCodeDesc " +
                "FROM valtblworkcodes WHERE fldCurrent = 1 ORDER BY fldWorkCodeNumericSort, fldWorkCodeDesc";
            Open();
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Reads the pay period settings of the current employee's company by joining tblEmployees
        /// to tblMyCompanyInfo on the company ID. An employee with no company row gives an empty
        /// table.
        /// </summary>
        public DataTable dbGetPayPeriodInfo()
        {
            string strSQL =
                "SELECT " +
                "fldperiodendingweekday, " +
                "fldpayrollenddate, " +
                "fldpayperiodid, " +
                "fldperiod1stbegin, " +
                "fldperiod2ndbegin " +
                "FROM " +
                "tblMyCompanyInfo a INNER JOIN " +
                "tblEmployees b ON " +
                "a.fldCompanyID = b.fldCompanyID WHERE b.fldEmployeeID = @EmployeeId";
            Open();
            CreateParameters(1);
            AddParameters(0, "@EmployeeId", SqlDbType.Int, EmployeeID);
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Picks the invoice code for a time entry: "F" for flat rate, "P" for project billing,
        /// otherwise "U". It then returns the ID of the valtblInvoiceCode row with that
        /// abbreviation. All three queries run on the one connection opened at the start.
        /// </summary>
        public int dbGetInvoiceCodeID(int ClientID, int ProjectID, int WorkCodeID)
        {

            string strSQL;
            string strType = "";
            // These empty tables are placeholders only; each variable is replaced by the result of
            // its query before being read.
            DataTable dbtFlatRates = new DataTable();
            DataTable dbtInvoice = new DataTable();
            DataTable dbtUseProjBill = new DataTable();

            Open();
            dbtFlatRates = new DataTable();
            strSQL = "SELECT " +
                    "fldWorkCodeIds, " +
                    "fldProjectId " +
                    "FROM " +
                    "    tblinvoiceflatrate WHERE " +
                    "    fldContactID = @ClientID  AND" +
                    " fldenabled = 1";


            CreateParameters(1);
            AddParameters(0, "@ClientID", SqlDbType.Int, ClientID);
            dbtFlatRates = ExecuteDataTable(strSQL, CommandType.Text);
            // Only the first enabled flat-rate row for the client is examined; any further rows
            // are ignored. The code reads the columns as fldWorkCodeIDs and fldProjectID although
            // the SELECT names them fldWorkCodeIds and fldProjectId. The DataColumnCollection
            // indexer falls back to a case-insensitive match, so the lookups still find them.
            if (dbtFlatRates.Rows.Count > 0)
            {
                //now if we have rates continue
                var flatRateWorkCodeIDs = dbtFlatRates.Rows[0]["fldWorkCodeIDs"].ToString();
                // The stored list is split on commas and each piece is compared as an exact
                // string. "2,7,9" matches work code 7, but "2, 7" yields " 7", which does not
                // equal "7". An empty list yields one empty piece, which matches no ID.
                string[] split = flatRateWorkCodeIDs.Split(',');
                // The loop keeps running after a match, which does not change the outcome, since a
                // match only ever sets the type to "F".
                foreach (string value in split)
                {
                    if (value == WorkCodeID.ToString())
                    {
                        strType = "F";
                    }
                }

                try
                {
                    // A flat-rate row tied to this very project also makes the entry flat rate,
                    // even when the work code is not in the list. The DBNull test comes first so
                    // that an unset project column is skipped instead of being unboxed.
                    if (!(dbtFlatRates.Rows[0]["fldProjectID"] is DBNull) && ProjectID == (int)dbtFlatRates.Rows[0]["fldProjectID"])
                    {
                        strType = "F";
                    }
                }
                catch
                {
                    // Any exception from the project test resets the type to empty, which also
                    // discards an "F" already found by the work-code loop.
                    strType = "";
                }
            }


            //if not a flat rate proceed
            if (strType != "F")
            {

                // Project billing is decided by flduseprojectbilling on the project's description,
                // not on the project itself. The CASE turns 1 into 'P' and any other value, NULL
                // included, into an empty string.
                dbtUseProjBill = new DataTable();
                strSQL = "SELECT " +
                        "'F1' = CASE flduseprojectbilling WHEN 1 THEN 'P' ELSE '' END " +
                        "FROM " +
                        "tblproject a INNER JOIN " +
                        "valTblProjectDescriptions b ON " +
                        "a.fldProjectDescriptionID = b.fldProjectDescID " +
                        "WHERE " +
                        "fldProjectID = @ProjectID";
                CreateParameters(1);
                AddParameters(0, "@ProjectID", SqlDbType.Int, ProjectID);
                dbtUseProjBill = ExecuteDataTable(strSQL, CommandType.Text);
                // A project that is missing, or whose description ID has no matching row, gives no
                // rows, and the type stays empty.
                if (dbtUseProjBill.Rows.Count > 0 && dbtUseProjBill.Rows[0][0].ToString() == "P")
                {
                    strType = "P";
                }
            }

            // Anything not found to be flat rate or project billing becomes "U". So for work code
            // 4 on a project whose description has flduseprojectbilling = 0, and with no flat-rate
            // match, the lookup uses "U".
            if (strType == "")
            {
                strType = "U";
            }


            dbtInvoice = new DataTable();
            strSQL = "SELECT fldInvoiceCodeID " +
                        "FROM valtblInvoiceCode " +
                        "WHERE fldInvoiceCodeAbbrev = @WorkCodeValue";
            CreateParameters(1);
            // The abbreviation is sent as a one-character varchar, matching the single letters
            // "F", "P" and "U".
            AddParameters(0, "@WorkCodeValue", SqlDbType.VarChar, 1, strType);
            dbtInvoice = ExecuteDataTable(strSQL, CommandType.Text);
            // Assumes valtblInvoiceCode holds a row for each of the three letters. If the letter
            // has no row, Rows[0] throws IndexOutOfRangeException, and a non-int ID column makes
            // the unboxing cast throw.
            return ((int)dbtInvoice.Rows[0][0]);
        }

        /// <summary>
        /// Project-less version of the lookup. It checks only the client's flat-rate work-code list
        /// and has no project-billing step, so the result is "F" or "U" and never "P".
        /// </summary>
        public int dbGetInvoiceCodeID(int ClientID, int WorkCodeID)
        {

            string strSQL;
            string strType = "";
            DataTable dbtFlatRates = new DataTable();
            DataTable dbtInvoice = new DataTable();

            Open();
            dbtFlatRates = new DataTable();
            strSQL = "SELECT " +
                    "fldWorkCodeIds " +
                    "FROM " +
                    "    tblinvoiceflatrate WHERE " +
                    "    fldContactID = @ClientID  AND" +
                    " fldenabled = 1";

            CreateParameters(1);
            AddParameters(0, "@ClientID", SqlDbType.Int, ClientID);
            dbtFlatRates = ExecuteDataTable(strSQL, CommandType.Text);
            if (dbtFlatRates.Rows.Count > 0)
            {
                //now if we have rates continue
                var flatRateWorkCodeIDs = dbtFlatRates.Rows[0]["fldWorkCodeIDs"].ToString();
                // Same exact-string comparison as the overload above: spaces after the commas stop
                // a code from matching.
                string[] split = flatRateWorkCodeIDs.Split(',');
                foreach (string value in split)
                {
                    if (value == WorkCodeID.ToString())
                    {
                        strType = "F";
                    }
                }
            }

            if (strType == "")
            {
                strType = "U";
            }


            dbtInvoice = new DataTable();
            strSQL = "SELECT fldInvoiceCodeID " +
                        "FROM valtblInvoiceCode " +
                        "WHERE fldInvoiceCodeAbbrev = @WorkCodeValue";
            CreateParameters(1);
            AddParameters(0, "@WorkCodeValue", SqlDbType.VarChar, 1, strType);
            dbtInvoice = ExecuteDataTable(strSQL, CommandType.Text);
            return ((int)dbtInvoice.Rows[0][0]);
        }

        /// <summary>
        /// Unlike the other settings flags, this one reads the company row whose fldCompanyID is 0.
        /// If that row is missing or the column is NULL, the bool cast throws.
        /// </summary>
        public bool dbGetTimeCardIncludesCompletedProjects()
        {
            string strSQL =
                "SELECT fldTimeCardShowCompletedProjects FROM tblMyCompanyInfo WHERE fldCompanyID = 0";
            Open();
            return (bool)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Reads the project-required flag from the same company row with ID 0, with the same
        /// exception on a missing row or a NULL value.
        /// </summary>
        public bool dbTimeCardRequireProject()
        {
            string strSQL =
                "SELECT fldProjectRequire FROM tblMyCompanyInfo WHERE fldCompanyID = 0";
            Open();
            return (bool)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Reads a per-employee display preference for the current EmployeeID. An unknown employee
        /// or a NULL value makes the bool cast throw.
        /// </summary>
        public bool dbTimeSheetShowStartEnd()
        {
            string strSQL =
                "SELECT fldTimeCardSummaryListShowStartEndTimes FROM tblEmployees WHERE fldEmployeeID = @EmployeeID";
            Open();
            CreateParameters(1);
            AddParameters(0, "@EmployeeID", SqlDbType.Int, EmployeeID);
            return (bool)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Inserts a tblDocuments row whose column list grows with the optional arguments.
        /// ProjectID, SubFolder and Year are written only when they are nonzero, and SubFolder goes
        /// into fldDocumentFileTypeID. The staff ID is the inherited EmployeeID, and the document
        /// date is today.
        /// </summary>
        public void dbCreateDocumentRecord(int CompanyID, string DocPath, string DocNote, int ProjectID, string FileType, DateTime AccessDate,
            DateTime ModifyDate, int SubFolder, string FileName, string FileExt, string ScanPath,
            int Year)
        {
            string strSQL =
                "INSERT INTO tblDocuments " +
                "( fldDocumentDate, fldDocumentStaffID, fldDocumentCompanyID, fldDocumentPath, fldDocumentNote, fldDocumentFileType, " +
                "fldDocumentAccessedDate, fldDocumentModifiedDate, " +
                "fldDocumentFileName, fldDocumentFileExtension, fldDocumentScanPath ";
            string strSQL2 =
                "VALUES ( @DocDate, @StaffID, @CompID, @DocPath, @DocNote, @FileType, @AccessedDate, @ModifyDate, @FileName, @FileExt, @ScanPath ";

            // optionalParamCount counts the optional columns added. intCount later tracks the last
            // slot index used, starting from the fixed slots 0 through 10.
            int optionalParamCount = 0;
            int intCount = 0;
            // Zero means "not given": the column is left out of the INSERT entirely, rather than
            // being written as 0.
            if (ProjectID != 0)
            {
                strSQL = strSQL + ", fldDocumentProjectID ";
                strSQL2 = strSQL2 + ", @ProjectID ";
                optionalParamCount = optionalParamCount + 1;
            }
            if (SubFolder != 0)
            {
                strSQL = strSQL + ", fldDocumentFileTypeID ";
                strSQL2 = strSQL2 + ", @SubFolder ";
                optionalParamCount = optionalParamCount + 1;
            }
            if (Year != 0)
            {
                strSQL = strSQL + ", fldDocumentYear ";
                strSQL2 = strSQL2 + ", @Year ";
                optionalParamCount = optionalParamCount + 1;
            }
            // Both lists are closed only after every optional column has been added, so each
            // optional column sits at the same position in both lists.
            strSQL = strSQL + ") ";
            strSQL2 = strSQL2 + ") ";
            String strSQLNEW = strSQL + strSQL2;
            Open();
            intCount = 10;
            // intCount is 10, the index of the last fixed slot, so adding 1 gives 11 fixed slots,
            // plus one per optional value. With ProjectID 5, SubFolder 0 and a nonzero Year, that
            // is 10 + 2 + 1 = 13 slots.
            CreateParameters(intCount + optionalParamCount + 1);
            // DateTime.Today carries the local date with a midnight time, so every document
            // stamped on the same day gets the same value.
            AddParameters(0, "@DocDate", SqlDbType.DateTime, DateTime.Today);
            AddParameters(1, "@StaffID", SqlDbType.Int, EmployeeID);
            AddParameters(2, "@CompID", SqlDbType.Int, CompanyID);
            AddParameters(3, "@DocPath", SqlDbType.VarChar, 255, DocPath);
            AddParameters(4, "@DocNote", SqlDbType.VarChar, -1, DocNote);
            AddParameters(5, "@FileType", SqlDbType.VarChar, 255, FileType);
            AddParameters(6, "@AccessedDate", SqlDbType.DateTime, AccessDate);
            AddParameters(7, "@ModifyDate", SqlDbType.DateTime, ModifyDate);
            // FileName is added without a size, unlike the other varchar values, which are sized
            // at 255 or max.
            AddParameters(8, "@FileName", SqlDbType.VarChar, FileName);
            AddParameters(9, "@FileExt", SqlDbType.VarChar, 255, FileExt);
            AddParameters(10, "@ScanPath", SqlDbType.VarChar, 255, ScanPath);
            // The optional slots are filled from 11 upward in the same order the columns were
            // added. In the example above, ProjectID takes slot 11 and Year takes slot 12, leaving
            // no unfilled slot.
            if (ProjectID != 0)
            {
                intCount = intCount + 1;
                AddParameters(intCount, "@ProjectID", SqlDbType.Int, ProjectID);
            }
            if (SubFolder != 0)
            {
                intCount = intCount + 1;
                AddParameters(intCount, "@SubFolder", SqlDbType.Int, SubFolder);
            }
            if (Year != 0)
            {
                intCount = intCount + 1;
                AddParameters(intCount, "@Year", SqlDbType.Int, Year);
            }
            // Runs the combined text, with the column list and the VALUES list joined into one
            // statement.
            ExecuteNonQuery(strSQLNEW, CommandType.Text);
        }

        /// <summary>
        /// Returns every file type row, unfiltered and unsorted, for use as sub-folder choices.
        /// </summary>
        public DataTable dbGetSubFolders()
        {
            string strSQL =
                "SELECT" +
                "\tfldFileTypeID, " +
                "\tfldFileTypeDescription " +
                "FROM" +
                "\tdbo.valTblFileType";
            Open();
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns true only for a non-empty name made entirely of letters, digits, underscores,
        /// dots and square brackets. So "dbo.[tblCalls]" passes, while "tbl Calls", "x;y" and ""
        /// fail.
        /// </summary>
        private static bool IsSafeIdentifier(string name)
        {
            return !String.IsNullOrEmpty(name) && Regex.IsMatch(name, @"^[A-Za-z0-9_\.\[\]]+$");
        }

        /// <summary>
        /// Sets fldSentToTimeCard = 1 on one row of a table that the caller names. Both the table
        /// and the key column are checked first, and either failing throws ArgumentException before
        /// any SQL runs.
        /// </summary>
        public void dbSendToTimeCard(long EventID, string TableName, string FieldName)
        {
            if (!IsSafeIdentifier(TableName) || !IsSafeIdentifier(FieldName))
                throw new ArgumentException("Invalid table or field name.");

            // The table and field names are formatted straight into the statement because SQL
            // parameters cannot stand for identifiers. That is why both must pass
            // IsSafeIdentifier, while the row ID stays a parameter.
            string strSQL =
            String.Format("UPDATE {0} SET fldSentToTimeCard = 1 " +
            "WHERE {1} = @EventID", TableName, FieldName);

            Open();
            CreateParameters(1);
            // EventID is a long but is sent as SqlDbType.Int, so it must fit in 32 bits for the
            // parameter to be sent.
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns the description of a schedule colour entry. ISNULL turns a NULL description into
        /// an empty string, while an unknown ID gives no row and therefore a null result.
        /// </summary>
        public string dbGetEventType(long EventTypeID)
        {
            string strSQL =
            "SELECT ISNULL(fldScheduleColorDescription, '') FROM valTblScheduleColor WHERE fldScheduleColorID = " +
            "@EventTypeID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventTypeID", SqlDbType.Int, EventTypeID);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns a call's notes, with NULL turned into an empty string. Like the other event text
        /// getters, the string cast lets a missing call through as null instead of throwing.
        /// </summary>
        public string dbGetCallNotes(long EventID)
        {
            string strSQL =
                "SELECT ISNULL(fldNotes, '') FROM tblCalls " +
                "WHERE fldCallID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns a call's subject, with the same handling: an empty string for a NULL subject and
        /// null for an unknown call.
        /// </summary>
        public string dbGetCallSubject(long EventID)
        {
            string strSQL =
                "SELECT ISNULL(fldSubject, '') FROM tblCalls " +
                "WHERE fldCallID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns a call's results text, with ISNULL mapping NULL to an empty string.
        /// </summary>
        public string dbGetCallResults(long EventID)
        {
            string strSQL =
                "SELECT ISNULL(fldCallResults, '') FROM tblCalls " +
                "WHERE fldCallID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// ISNULL keeps NULL away from the cast, but unboxing to double needs the column to arrive
        /// as a double, as SQL float does. An unknown call leaves nothing to unbox, and the cast
        /// throws.
        /// </summary>
        public double dbGetCallTotalTime(long EventID)
        {
            string strSQL =
                "SELECT ISNULL(fldActualHours, 0) FROM tblCalls " +
                "WHERE fldCallID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (double)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns the call's event type, or 0 when it is NULL. An unknown call makes the int
        /// unboxing throw.
        /// </summary>
        public int dbGetCallTypeID(long EventID)
        {
            string strSQL =
                "SELECT ISNULL(fldEventTypeID, 0) FROM tblCalls " +
                "WHERE fldCallID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (int)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Overwrites a call's notes, start time, stop time and actual hours in one statement. The
        /// times are stored exactly as passed, unlike the time card inserts, which keep only the
        /// time of day.
        /// </summary>
        public void dbUpdateCall(long EventID, string Notes, DateTime StartTime, DateTime EndTime, float TotalTime)
        {
            string strSQL =
            "UPDATE tblCalls " +
            "SET fldNotes = @Notes, fldStartTime = @StartTime, fldStopTime = @EndTime, fldActualHours = @TotalTime " +
            "WHERE fldCallID = @EventID";

            Open();
            CreateParameters(5);
            // Notes go out as Unicode NVarChar with no size, while the time card note is sent as
            // non-Unicode varchar.
            AddParameters(0, "@Notes", SqlDbType.NVarChar, Notes);
            AddParameters(1, "@StartTime", SqlDbType.DateTime, StartTime);
            AddParameters(2, "@EndTime", SqlDbType.DateTime, EndTime);
            // TotalTime is stored unrounded here, whereas the time card inserts round to two
            // decimals.
            AddParameters(3, "@TotalTime", SqlDbType.Float, TotalTime);
            AddParameters(4, "@EventID", SqlDbType.Int, EventID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Updates only the notes and hours, leaving the stored start and stop times as they are.
        /// </summary>
        public void dbUpdateCall(long EventID, string Notes, float TotalTime)
        {
            string strSQL =
            "UPDATE tblCalls " +
            "SET fldNotes = @Notes, fldActualHours = @TotalTime " +
            "WHERE fldCallID = @EventID";

            Open();
            CreateParameters(3);
            AddParameters(0, "@Notes", SqlDbType.NVarChar, Notes);
            AddParameters(1, "@TotalTime", SqlDbType.Float, TotalTime);
            AddParameters(2, "@EventID", SqlDbType.Int, EventID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Marks a call complete and records who completed it (the current EmployeeID) and when.
        /// The time comes from the client's DateTime.Now, not from the server's GetDate() used by
        /// the project methods.
        /// </summary>
        public void dbCompleteCall(long EventID)
        {
            string strSQL =
            "UPDATE tblCalls SET fldCompleted = 1, " +
            "fldCallDateCompleted = @Date, fldCallCompletedStaffID = @EmployeeID " +
            "WHERE fldCallID = @EventID";

            Open();
            CreateParameters(3);
            AddParameters(0, "@Date", SqlDbType.DateTime, System.DateTime.Now);
            AddParameters(1, "@EmployeeID", SqlDbType.Int, EmployeeID);
            AddParameters(2, "@EventID", SqlDbType.Int, EventID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns a to-do's notes, with NULL turned into an empty string and a missing to-do
        /// giving null.
        /// </summary>
        public string dbGetToDoNotes(long EventID)
        {
            string strSQL =
            "SELECT ISNULL(fldToDoNotes, '') FROM tblToDos " +
            "WHERE fldToDoID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns a to-do's subject, handled the same way as the notes.
        /// </summary>
        public string dbGetToDoSubject(long EventID)
        {
            string strSQL =
                "SELECT ISNULL(fldToDoSubject, '') FROM tblToDos " +
                "WHERE fldToDoID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns a to-do's results text, handled the same way as the notes.
        /// </summary>
        public string dbGetToDoResults(long EventID)
        {
            string strSQL =
                "SELECT ISNULL(fldToDoResults, '') FROM tblToDos " +
                "WHERE fldToDoID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns a to-do's event type, or 0 when it is NULL; an unknown to-do makes the int cast
        /// throw.
        /// </summary>
        public int dbGetToDoTypeID(long EventID)
        {
            string strSQL =
            "SELECT ISNULL(fldEventTypeID,0) FROM tblToDos " +
            "WHERE fldToDoID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (int)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns a to-do's actual hours, or 0 when they are NULL, unboxed as double.
        /// </summary>
        public double dbGetToDoTotalTime(long EventID)
        {
            string strSQL =
            "SELECT ISNULL(fldActualHours, 0) FROM tblToDos " +
            "WHERE fldToDoID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (double)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Overwrites a to-do's notes, start, stop and hours, mirroring dbUpdateCall on tblToDos.
        /// </summary>
        public void dbUpdateToDo(long EventID, string Notes, DateTime StartTime, DateTime EndTime, float TotalTime)
        {
            string strSQL =
            "UPDATE tblToDos " +
            "SET fldToDoNotes = @Notes, fldStartTime = @StartTime, fldStopTime = @EndTime, fldActualHours = @TotalTime " +
            "WHERE fldToDoID = @EventID";

            Open();
            CreateParameters(5);
            AddParameters(0, "@Notes", SqlDbType.NVarChar, Notes);
            AddParameters(1, "@StartTime", SqlDbType.DateTime, StartTime);
            AddParameters(2, "@EndTime", SqlDbType.DateTime, EndTime);
            AddParameters(3, "@TotalTime", SqlDbType.Float, TotalTime);
            AddParameters(4, "@EventID", SqlDbType.Int, EventID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Its name differs from dbUpdateToDo only in the letter case of "DO". C# names are
        /// case-sensitive, so this is a separate method rather than an overload, and callers must
        /// use this exact spelling. It updates only the notes and hours.
        /// </summary>
        public void dbUpdateToDO(long EventID, string Notes, float TotalTime)
        {
            string strSQL =
            "UPDATE tblToDos " +
            "SET fldToDoNotes = @Notes, fldActualHours = @TotalTime " +
            "WHERE fldToDoID = @EventID";

            Open();
            CreateParameters(3);
            AddParameters(0, "@Notes", SqlDbType.NVarChar, Notes);
            AddParameters(1, "@TotalTime", SqlDbType.Float, TotalTime);
            AddParameters(2, "@EventID", SqlDbType.Int, EventID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Marks a to-do complete with the client clock and the current EmployeeID, as
        /// dbCompleteCall does.
        /// </summary>
        public void dbCompleteToDo(long EventID)
        {
            string strSQL =
            "UPDATE tblToDos SET fldToDoCompleted = 1, " +
            "fldToDoDateCompleted = @Date, fldToDoCompletedStaffID = @EmployeeID " +
            "WHERE fldToDoID = @EventID";

            Open();
            CreateParameters(3);
            AddParameters(0, "@Date", SqlDbType.DateTime, System.DateTime.Now);
            AddParameters(1, "@EmployeeID", SqlDbType.Int, EmployeeID);
            AddParameters(2, "@EventID", SqlDbType.Int, EventID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns a schedule entry's notes, with NULL turned into an empty string and a missing
        /// entry giving null.
        /// </summary>
        public string dbGetScheduleNotes(long EventID)
        {
            string strSQL =
            "SELECT ISNULL(fldScheduleNotes, '') FROM tblSchedule " +
            "WHERE fldScheduleID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// The subject of a schedule entry is its fldDisplayAs column, not a subject column as in
        /// calls and to-dos.
        /// </summary>
        public string dbGetScheduleSubject(long EventID)
        {
            string strSQL =
            "SELECT ISNULL(fldDisplayAs, '') FROM tblSchedule " +
            "WHERE fldScheduleID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns a schedule entry's results text, with NULL turned into an empty string.
        /// </summary>
        public string dbGetScheduleResults(long EventID)
        {
            string strSQL =
            "SELECT ISNULL(fldScheduleResults, '') FROM tblSchedule " +
            "WHERE fldScheduleID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Schedule entries keep their type in fldScheduleTypeID, not fldEventTypeID. NULL becomes
        /// 0, and a missing entry makes the cast throw.
        /// </summary>
        public int dbGetScheduleTypeID(long EventID)
        {
            string strSQL =
            "SELECT ISNULL(fldScheduleTypeID,0) FROM tblSchedule " +
            "WHERE fldScheduleID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (int)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns the hours part of the actual time; minutes are kept in a separate column read by
        /// dbGetScheduleTotalMins.
        /// </summary>
        public double dbGetScheduleTotalHrs(long EventID)
        {
            string strSQL =
            "SELECT ISNULL(fldActualHours, 0) FROM tblSchedule " +
            "WHERE fldScheduleID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (double)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns the minutes column, also unboxed as double, so the column must come back as SQL
        /// float for the cast to work.
        /// </summary>
        public double dbGetScheduleTotalMins(long EventID)
        {
            string strSQL =
            "SELECT ISNULL(fldActualMin, 0) FROM tblSchedule " +
            "WHERE fldScheduleID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (double)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns the company name of the entry's contact. An entry without a matching contact
        /// drops out of the inner join and gives null instead of an empty string.
        /// </summary>
        public string dbGetScheduleCompanyName(long EventID)
        {
            string strSQL =
            "SELECT ISNULL(fldCompanyName, '') FROM tblSchedule INNER JOIN tblContacts " +
            "ON fldScheduleContactID = fldContactID " +
            "WHERE fldScheduleID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Writes notes, start, stop, hours and minutes together. Hours and minutes are separate
        /// columns, so each write has to set both.
        /// </summary>
        public void dbUpdateSchedule(long EventID, string Notes, DateTime StartTime, DateTime EndTime, float TotalHours, float TotalMin)
        {
            string strSQL =
            "UPDATE tblSchedule " +
            "SET fldScheduleNotes = @Notes, fldStartTime = @StartTime, fldStopTime = @EndTime, fldActualHours = @TotalHours, " +
            "fldActualMin = @TotalMin " +
            "WHERE fldScheduleID = @EventID";

            Open();
            CreateParameters(6);
            AddParameters(0, "@Notes", SqlDbType.NVarChar, Notes);
            AddParameters(1, "@StartTime", SqlDbType.DateTime, StartTime);
            AddParameters(2, "@EndTime", SqlDbType.DateTime, EndTime);
            AddParameters(3, "@TotalHours", SqlDbType.Float, TotalHours);
            AddParameters(4, "@TotalMin", SqlDbType.Float, TotalMin);
            AddParameters(5, "@EventID", SqlDbType.Int, EventID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Writes notes, hours and minutes but keeps the stored start and stop times.
        /// </summary>
        public void dbUpdateSchedule(long EventID, string Notes, float TotalHours, float TotalMin)
        {
            string strSQL =
            "UPDATE tblSchedule " +
            "SET fldScheduleNotes = @Notes, fldActualHours = @TotalHours, fldActualMin = @TotalMin " +
            "WHERE fldScheduleID = @EventID";

            Open();
            CreateParameters(4);
            AddParameters(0, "@Notes", SqlDbType.NVarChar, Notes);
            AddParameters(1, "@TotalHours", SqlDbType.Float, TotalHours);
            AddParameters(2, "@TotalMin", SqlDbType.Float, TotalMin);
            AddParameters(3, "@EventID", SqlDbType.Int, EventID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Marks a schedule entry complete with the client clock and the current EmployeeID, in the
        /// schedule table's own column names.
        /// </summary>
        public void dbCompleteSchedule(long EventID)
        {
            string strSQL =
            "UPDATE tblSchedule SET fldScheduleCompleted = 1, " +
            "fldScheduleCompletedDate = @Date, fldScheduleCompletedStaffID = @EmployeeID " +
            "WHERE fldScheduleID = @EventID";

            Open();
            CreateParameters(3);
            AddParameters(0, "@Date", SqlDbType.DateTime, System.DateTime.Now);
            AddParameters(1, "@EmployeeID", SqlDbType.Int, EmployeeID);
            AddParameters(2, "@EventID", SqlDbType.Int, EventID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns a document review's notes, with NULL turned into an empty string.
        /// </summary>
        public string dbGetReviewNotes(long EventID)
        {
            string strSQL =
            "SELECT ISNULL(fldNotes, '') FROM tblDocumentReviews " +
            "WHERE fldDocumentReviewID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns a document review's subject, with NULL turned into an empty string.
        /// </summary>
        public string dbGetReviewSubject(long EventID)
        {
            string strSQL =
            "SELECT ISNULL(fldSubject, '') FROM tblDocumentReviews " +
            "WHERE fldDocumentReviewID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns the reviewed document's ID, or 0 when it is NULL. That value can then be passed
        /// to dbGetDocumentName, where 0 is expected to match no document and give a null name.
        /// </summary>
        public int dbGetReviewDocumentID(long EventID)
        {
            string strSQL =
            "SELECT ISNULL(fldDocumentID, 0) FROM tblDocumentReviews " +
            "WHERE fldDocumentReviewID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            return (int)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns a document's file name, with NULL turned into an empty string. The closing
        /// parenthesis runs straight into FROM, which T-SQL accepts.
        /// </summary>
        public string dbGetDocumentName(long DocumentID)
        {
            string strSQL =
            "SELECT ISNULL(fldDocumentFileName, '')" +
            "FROM tblDocuments " +
            "WHERE fldDocumentID = @DocumentID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@DocumentID", SqlDbType.Int, DocumentID);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Replaces a review's notes and leaves every other review column untouched.
        /// </summary>
        public void dbUpdateReviewNotes(long EventID, string Notes)
        {
            string strSQL =
            "UPDATE tblDocumentReviews SET fldNotes = @Notes " +
            "WHERE fldDocumentReviewID = @EventID";

            Open();
            CreateParameters(2);
            AddParameters(0, "@Notes", SqlDbType.NVarChar, Notes);
            AddParameters(1, "@EventID", SqlDbType.Int, EventID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Only sets the completed flag. Unlike calls, to-dos and schedule entries, no completion
        /// date or staff ID is recorded.
        /// </summary>
        public void dbCompleteReview(long EventID)
        {
            string strSQL =
            "UPDATE tblDocumentReviews SET fldCompleted = 1 " +
            "WHERE fldDocumentReviewID = @EventID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns the current employee's FullName, or null when the inherited EmployeeID matches
        /// no employee.
        /// </summary>
        public string dbGetEmployeeName()
        {
            string strSQL =
            "SELECT FullName " +
            "FROM tblEmployees WHERE fldEmployeeID = @EmployeeId";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EmployeeId", SqlDbType.Int, EmployeeID);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns the stored address of the given employee; the query text is the same as
        /// dbGetIPFromEmployeeID.
        /// </summary>
        public string dbGetEmployeeIP(int intEmployeeID)
        {
            string strSQL =
            "SELECT fldIPAddress " +
            "FROM tblEmployees WHERE fldEmployeeID = @EmployeeID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EmployeeID", SqlDbType.Int, intEmployeeID);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Lists current employees by their sort order and then by name.
        /// </summary>
        public DataTable dbGetAllStaff()
        {
            string strSQL =
            "SELECT fldEmployeeID, FullName FROM tblEmployees " +
            "WHERE fldCurrent = 1 ORDER BY fldSortOrder, FullName";

            Open();
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Lists current employees flagged as logged in. A NULL login flag fails both this test and
        /// the logged-out test, so such employees appear in neither list.
        /// </summary>
        public DataTable dbGetMessengerLoggedInEmployeeList()
        {
            string strSQL =
            "SELECT fldEmployeeID, FullName FROM tblEmployees " +
            "WHERE fldCurrentlyLoggedIn = 1 AND fldCurrent = 1 " +
            "ORDER BY fldSortOrder, FullName";

            Open();
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Lists current employees whose login flag is exactly 0.
        /// </summary>
        public DataTable dbGetMessengerLoggedOutEmployeeList()
        {
            string strSQL =
            "SELECT fldEmployeeID, FullName FROM tblEmployees " +
            "WHERE fldCurrentlyLoggedIn = 0 AND fldCurrent = 1 " +
            "ORDER BY fldSortOrder, FullName";

            Open();
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Looks up an employee name by stored address. There is no ORDER BY, so if several
        /// employees share an address, which name comes back is not fixed by the query.
        /// </summary>
        public string dbGetEmployeeNameFromIP(string strIPAddress)
        {
            string strSQL =
            "SELECT FullName FROM tblEmployees " +
            "WHERE fldIPAddress = @IPAddress";

            Open();
            CreateParameters(1);
            AddParameters(0, "@IPAddress", SqlDbType.Text, strIPAddress);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        public string dbGetIPFromEmployeeID(int intEmployeeID)
        {
            string strSQL =
            "SELECT fldIPAddress FROM tblEmployees WHERE fldEmployeeID = @EmployeeID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EmployeeID", SqlDbType.Int, intEmployeeID);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// The EmployeeID argument hides the inherited property of the same name, so the log row
        /// goes to the employee passed in, not to the current one.
        /// </summary>
        public void dbCreateMessengerLog(int EmployeeID, string Message)
        {
            string strSQL =
            "INSERT INTO tblMessageLog (fldEmployeeID,fldMessage) Values (@EmployeeId, @Message)";

            Open();
            CreateParameters(2);
            AddParameters(0, "@EmployeeID", SqlDbType.Int, EmployeeID);
            AddParameters(1, "@Message", SqlDbType.Text, Message);

            ExecuteNonQuery(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Reads a single message for the employee. There is no ORDER BY, so when the employee has
        /// several log rows, which message is returned is not fixed by the query. No row gives
        /// null.
        /// </summary>
        public string dbGetMessengerLog(int EmployeeID)
        {
            string strSQL =
            "SELECT fldMessage FROM tblMessageLog WHERE fldEmployeeID = @EmployeeID";

            Open();
            CreateParameters(1);
            AddParameters(0, "@EmployeeID", SqlDbType.Int, EmployeeID);
            return (string)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Reads the document folder settings of the current employee's company through the
        /// employee-to-company join, as dbGetPayPeriodInfo does.
        /// </summary>
        public DataTable dbGetMyDocumentInfo()
        {
            string strSQL =
              "SELECT" +
              "\tfldDocumentManageFolders," +
              "\tfldDocumentManageFoldersSelection," +
              "\tfldDocumentManageFoldersPath," +
              "\tfldDocManageFileType " +
              "FROM" +
              "\ttblMyCompanyInfo a INNER JOIN" +
              "\ttblEmployees b ON" +
              "\ta.fldCompanyID = b.fldCompanyID " +
              "WHERE b.fldEmployeeID = @EmployeeId";
            Open();
            CreateParameters(1);
            AddParameters(0, "@EmployeeId", SqlDbType.Int, EmployeeID);
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Reads the budget-uses-time-cards flag from tblMyCompanyInfo without a WHERE clause, so
        /// it has the same single-value and NULL rules as the other company flags.
        /// </summary>
        public bool dbProjectBudgetUsesTimeCards()
        {
            string strSQL =
                "SELECT fldBudgetUsesTimeCards FROM tblMyCompanyInfo";
            Open();
            return (bool)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns the company-wide status options in one row set. A NULL default status comes back
        /// as 0, so callers can test it with a plain comparison.
        /// </summary>
        public DataTable CompanyAssignmentOptions()
        {
            string strSQL =
                "SELECT fldProjectUseStatusGroups, fldProjectEnforceStatusOrder, fldProjectAllowMultipleStatuses, fldProjectCreateStatusGroups, ISNULL(fldProjectDefaultStatusID, 0) AS fldProjectDefaultStatusID FROM tblMyCompanyInfo";
            Open();
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Returns the same option columns for one project description, plus
        /// fldProjectStatusOptionsSource. That extra column lets a caller choose between these
        /// values and the company-wide ones from CompanyAssignmentOptions.
        /// </summary>
        public DataTable ProjectAssignmentOptions(int ProjectDescID)
        {
            string strSQL =
                "SELECT fldProjectUseStatusGroups, fldProjectEnforceStatusOrder, fldProjectAllowMultipleStatuses, fldProjectCreateStatusGroups, ISNULL(fldProjectDefaultStatusID, 0) AS fldProjectDefaultStatusID, fldProjectStatusOptionsSource FROM valtblProjectDescriptions WHERE fldProjectDescID = @ProjectDescID";
            Open();
            CreateParameters(1);
            AddParameters(0, "@ProjectDescID", SqlDbType.Int, ProjectDescID);
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Reads the require-locations flag from tblMyCompanyInfo, unfiltered, with the bool cast
        /// throwing on NULL.
        /// </summary>
        public bool dbRequireProjectLocations()
        {
            string strSQL =
                "SELECT fldProjectRequireLocations FROM tblMyCompanyInfo";
            Open();
            return (bool)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Reads the require-durations flag the same way.
        /// </summary>
        public bool dbRequireProjectDurations()
        {
            string strSQL =
                "SELECT fldProjectRequireDurations FROM tblMyCompanyInfo";
            Open();
            return (bool)ExecuteScalar(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Lists current locations of type 1 only, by sort order and then by description.
        /// </summary>
        public DataTable dbGetProjectLocations()
        {
            string strSQL = "SELECT fldLocationID, fldLocationDesc FROM valTblLocation WHERE fldCurrent = 1 AND fldLocationType = 1 ORDER BY fldSortOrder, fldLocationDesc";
            Open();
            return ExecuteDataTable(strSQL, CommandType.Text);
        }

        /// <summary>
        /// Marks one activity-list entry as read, done and dismissed. It must match both the ID and
        /// the event type, since the same ID can appear under several event types. Both longs are
        /// sent as Int, so they must fit in 32 bits.
        /// </summary>
        public void dbUpdateActivityList(long EventID, long EventTypeID)
        {
            string strSQL =
            "UPDATE tblCurrentEvents SET fldUnread = 0, fldDone = 1, fldDismissed = 1 WHERE fldID = @EventID AND fldEventTypeID = " +
                "@EventTypeID";

            Open();
            CreateParameters(2);
            AddParameters(0, "@EventID", SqlDbType.Int, EventID);
            AddParameters(1, "@EventTypeID", SqlDbType.Int, EventTypeID);
            ExecuteNonQuery(strSQL, CommandType.Text);
        }
    }
}
