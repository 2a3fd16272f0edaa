/*
 * Keeps a list of Assignment items filled from DataFactory queries, and answers two questions
 * about assignments. Each AddAll... method runs one query and appends one Assignment per row
 * through the private Add, with the description trimmed. No method clears the list first, so
 * calling them again appends more items. GetAssignmentOptions chooses between project and company
 * settings, and GetNextAssignment walks a group in order to find the first step the project has
 * not had yet.
 */
using System;
using System.Collections;
using System.Data;
using DataAccessLayer;

namespace BusinessLayer
{
    public class AssignmentManager : CollectionBase
    {
        // A project description whose options source is 1 carries its own assignment options;
        // otherwise the company's apply.
        public AssignmentOptions GetAssignmentOptions(int ProjectDescID)
        {
            DataFactory df = new DataFactory();
            DataTable dt = df.ProjectAssignmentOptions(ProjectDescID);
            // An empty project table switches to the company table. So does a source cell that is
            // not the boxed Int32 value 1, including DBNull.
            if (dt.Rows.Count == 0 || !1.Equals(dt.Rows[0]["fldProjectStatusOptionsSource"]))
                dt = df.CompanyAssignmentOptions();
            // The company table is read without a row-count check, so it must return at least one
            // row here.
            DataRow dr = dt.Rows[0];
            AssignmentOptions ao = new AssignmentOptions();
            // true.Equals matches only a boxed bool true. A DBNull or any non-bool cell leaves
            // that option false.
            ao.UseAssignmentGroups = true.Equals(dr["fldProjectUseStatusGroups"]);
            ao.EnforceAssignmentOrder = true.Equals(dr["fldProjectEnforceStatusOrder"]);
            ao.AllowMultipleAssignments = true.Equals(dr["fldProjectAllowMultipleStatuses"]);
            ao.CreateAssignmentGroups = true.Equals(dr["fldProjectCreateStatusGroups"]);
            return ao;
        }

        public void AddAllEmployeeOpen(int ProjectID)
        {
            DataFactory df = new DataFactory();
            // The (int) unboxing needs fldStatusID to come back as an Int32, or it throws.
            foreach (DataRow dr in df.dbGetEmployeeProjectOpenAssignments(ProjectID).Rows)
                Add((int)dr["fldStatusID"], dr["fldProjectStatusDesc"].ToString().Trim());
        }

        public void AddAllProjectDesc()
        {
            DataFactory df = new DataFactory();
            foreach (DataRow dr in df.dbGetProjectDescAssignmentGroup().Rows)
                Add((int)dr["fldProjectStatusDescID"], dr["fldProjectStatusDesc"].ToString().Trim());
        }

        public void AddAllProjectDesc(int ProjectDescID)
        {
            DataFactory df = new DataFactory();
            foreach (DataRow dr in df.dbGetProjectDescAssignmentGroup(ProjectDescID).Rows)
                Add((int)dr["fldProjectStatusDescID"], dr["fldProjectStatusDesc"].ToString().Trim());
        }

        // The first assignment of the project description's group, in its order, that the project
        // has not had yet; 0 when there is none left.
        public int GetNextAssignment(int ProjectID)
        {
            DataFactory df = new DataFactory();
            // Holds the project's recorded rows; the loop below matches on their
            // fldStatusDescriptionID column.
            DataTable done = df.dbGetProjectAssignmentsDescID(ProjectID);
            foreach (DataRow dr in df.dbGetProjectAssignmentGroup(df.dbGetProjectDescriptionID(ProjectID)).Rows)
            {
                // The group's ID is spliced into the Select filter text, and zero matches means
                // this step is still open. For example, with group steps 5, 7, 9 and rows for 5
                // and 7 present, the method returns 9.
                if (done.Select("fldStatusDescriptionID = " + dr["fldProjectStatusDescID"]).Length == 0)
                    return (int)dr["fldProjectStatusDescID"];
            }
            return 0;
        }

        private void Add(int AssignmentID, string AssignmentDesc)
        {
            Assignment item = new Assignment();
            item.AssignmentID = AssignmentID;
            item.AssignmentDesc = AssignmentDesc;
            // List is CollectionBase's inner list, so items keep the row order of the query.
            List.Add(item);
        }
    }
}
