/*
 * Tests the managers used by the event timer forms against database rows. It covers assignment
 * options, assignment groups and a project's next assignment, employee and location lists, and
 * reading typed times. Each test creates its own tagged rows. A new AssignmentManager is built for
 * every list or query.
 */
using System;
using System.Linq;
using Xunit;

namespace BusinessLayer.Tests
{
    // The managers behind the 006 EventTimer's new-status and new-project forms.
    public class EventTimerTests
    {
        [Fact]
        public void AssignmentOptionsComeFromTheDescriptionOrTheCompany()
        {
            // Both descriptions turn on groups, enforced order and group creation and turn off
            // multiple assignments. Only fldProjectStatusOptionsSource differs: 1 for one, 0 for
            // the other.
            string sql = "INSERT INTO valTblProjectDescriptions (fldProjectDescription, fldProjectStatusOptionsSource, fldProjectUseStatusGroups, fldProjectEnforceStatusOrder, fldProjectAllowMultipleStatuses, fldProjectCreateStatusGroups) VALUES (@p0, @p1, 1, 1, 0, 1)";
            int own = Db.Insert(sql, "Own " + Db.Tag, 1);
            int company = Db.Insert(sql, "Company " + Db.Tag, 0);

            AssignmentOptions ao, co;
            // The company is set the opposite way on two flags, multiple on and groups off, so the
            // results show which source was used.
            using (new Db.CompanySetting("fldProjectAllowMultipleStatuses", true))
            using (new Db.CompanySetting("fldProjectUseStatusGroups", false))
            {
                ao = new AssignmentManager().GetAssignmentOptions(own);
                co = new AssignmentManager().GetAssignmentOptions(company);
            }
            // Source 1 gives the description's own flags. Source 0 gives the company's flags, so
            // co allows multiple assignments and has groups off even though its own row says
            // otherwise.
            Assert.True(ao.UseAssignmentGroups && ao.EnforceAssignmentOrder && ao.CreateAssignmentGroups);
            Assert.False(ao.AllowMultipleAssignments);
            Assert.True(co.AllowMultipleAssignments);
            Assert.False(co.UseAssignmentGroups);
        }

        [Fact]
        public void AssignmentsOfAGroupComeInOrderUntilAllAreDone()
        {
            // Makes a current status with the given sort order and returns its new ID.
            Func<string, int, int> status = (name, sort) => Db.Insert("INSERT INTO valTblProjectStatuses (fldProjectStatusDesc, fldCurrent, fldSortOrder) VALUES (@p0, 1, @p1)", name + " " + Db.Tag, sort);
            // Status 1 is the one the assignment groups leave out; a fresh database gives it to the first row.
            Db.Scalar("INSERT INTO valTblProjectStatuses (fldProjectStatusDesc, fldCurrent, fldSortOrder) SELECT 'Received', 1, 0 WHERE NOT EXISTS (SELECT 1 FROM valTblProjectStatuses)");
            int prep = status("Prep", 1), review = status("Review", 2);
            int desc = Db.ProjectDesc("Flow");
            // In the group, Prep has sort 1 and Review has sort 2, so the group lists Prep first,
            // then Review.
            Db.Scalar("INSERT INTO tblProjectDescriptionStatusRelationships (fldProjectDescriptionID, fldProjectStatusID, fldSortOrder) VALUES (@p0, @p1, 2), (@p0, @p2, 1)", desc, review, prep);
            Project p = Db.Project(Db.Contact("Flow"), desc, 2026, false);
            // Adds an assignment for the current employee and links it to the project. The
            // completed argument sets fldStatusCompleted.
            Action<int, bool> assign = (descID, completed) => Db.Scalar("INSERT INTO tblProjectStatusRelation (fldProjectID, fldProjectStatusID) VALUES (@p0, @p1)", p.projectID,
                Db.Insert("INSERT INTO tblProjectStatus (fldStatusDescriptionID, fldStatusEmployeeID, fldStatusCompleted) VALUES (@p0, @p1, @p2)", descID, Db.EmployeeID, completed));

            AssignmentManager group = new AssignmentManager();
            group.AddAllProjectDesc(desc);
            Assert.Equal(new[] { "Prep " + Db.Tag, "Review " + Db.Tag }, group.Cast<Assignment>().Select(a => a.AssignmentDesc));
            AssignmentManager all = new AssignmentManager();
            all.AddAllProjectDesc();
            // The list with no description holds statuses from every description, so it includes
            // Review.
            Assert.Contains(all.Cast<Assignment>(), a => a.AssignmentID == review);

            // The next assignment is the first group status, in order, that the project has no
            // assignment for. That is Prep at first, Review once Prep is assigned even though Prep
            // is still open, and 0 once both are assigned.
            Assert.Equal(prep, new AssignmentManager().GetNextAssignment(p.projectID));
            assign(prep, false);
            Assert.Equal(review, new AssignmentManager().GetNextAssignment(p.projectID));
            assign(review, true);
            Assert.Equal(0, new AssignmentManager().GetNextAssignment(p.projectID));

            AssignmentManager open = new AssignmentManager();
            // Only Prep is still open for the employee, because Review was assigned already
            // completed.
            open.AddAllEmployeeOpen(p.projectID);
            Assert.Equal(new[] { "Prep " + Db.Tag }, open.Cast<Assignment>().Select(a => a.AssignmentDesc));
        }

        [Fact]
        public void StaffAndLocations()
        {
            // A new Employee picks up the ID that the static constructor of Db wrote to the
            // registry.
            Assert.Equal(Db.EmployeeID, new Employee().EmployeeID);
            EmployeeManager staff = new EmployeeManager();
            staff.AddAll();
            Assert.Contains(staff.Cast<Employee>(), e => e.EmployeeID == Db.EmployeeID && e.FullName == "Staff " + Db.Tag);

            // A current location of type 1 must appear in AddProjectLocations.
            int office = Db.Insert("INSERT INTO valTblLocation (fldLocationDesc, fldCurrent, fldLocationType, fldSortOrder) VALUES (@p0, 1, 1, 0)", "Office " + Db.Tag);
            LocationManager places = new LocationManager();
            places.AddProjectLocations();
            Assert.Contains(places.Cast<Location>(), l => l.LocationID == office && l.LocationDesc == "Office " + Db.Tag);
        }

        [Fact]
        public void TimeTextIsReadAsATimeOfDay()
        {
            DateTime t = DateTime.MinValue;
            // "2:30 PM" is read as a time of day and becomes 14:30 in t. Text that is not a time
            // returns false.
            Assert.True(new Time().ValidateTime("2:30 PM", ref t));
            Assert.Equal(new TimeSpan(14, 30, 0), t.TimeOfDay);
            Assert.False(new Time().ValidateTime("later", ref t));
        }
    }
}
