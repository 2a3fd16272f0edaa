/*
 * Exercises the DataFactory returned by Db.Df() against a live database. Each test inserts its own
 * rows with Db.Insert, given a table followed by column and value pairs. It then calls the
 * factory's read, update or create methods and checks the results or reads the changed rows back
 * with Db.Scalar. SignIn is an xUnit class fixture, made once for all the tests of the class.
 * Tests that change shared company or employee rows undo the change in a finally block, and
 * generated names carry Db.Tag.
 */
using System;
using System.Data;
using System.Linq;
using Xunit;

namespace DataAccessLayer.Tests
{
    public class DataFactoryTests : IClassFixture<SignIn>
    {
        /// <summary>
        /// Contacts belong to company 0 and have no owner by default. The fixed first and last
        /// names let the contact name lookup be checked.
        /// </summary>
        static int Contact(string name, object owner = null) =>
            Db.Insert("tblContacts", "fldCompanyName", name + " " + Db.Tag, "fldCompanyID", 0, "fldCurrent", true, "fldOwnerID", owner, "fldFirstName", "Ann", "fldLastName", "Lee");

        static int Project(int contact, int year, int desc, string alias = null) =>
            Db.Insert("tblProject", "fldProjectContactID", contact, "fldProjectYear", year, "fldProjectDescriptionID", desc, "fldProjectAlias", alias);

        static int Description(bool projectBilling = false) =>
            Db.Insert("valTblProjectDescriptions", "fldProjectDescription", "Tax Return " + Db.Tag, "fldUseProjectBilling", projectBilling);

        /// <summary>
        /// Looks up an invoice code's ID by its abbreviation, such as U, P or F.
        /// </summary>
        static int InvoiceCode(string abbrev) => (int)Db.Scalar("SELECT fldInvoiceCodeID FROM valTblInvoiceCode WHERE fldInvoiceCodeAbbrev = @p0", abbrev);

        [Fact]
        public void ContactsAndProjectsAreListedAndCompleted()
        {
            // The second contact's owner is the signed-in employee's ID plus 1000. The contact
            // list must leave that contact out while keeping the one with no owner.
            int mine = Contact("Acme"), other = Contact("Hidden", Db.EmployeeID + 1000), desc = Description();
            int p1 = Project(mine, 2025, desc, "Q1"), p2 = Project(mine, 2026, desc);
            var df = Db.Df();
            var contacts = df.dbGetContactInfo().Rows.Cast<DataRow>().Select(r => (int)r["fldContactID"]).ToList();
            Assert.Contains(mine, contacts);
            Assert.DoesNotContain(other, contacts);
            Assert.Equal("Ann Lee", df.dbGetCompanyContactName(mine));
            // LongDesc joins the description and the alias with " - ".
            Assert.Equal("Tax Return " + Db.Tag + " - Q1", df.dbGetProjectDesc(p1).Rows[0]["LongDesc"]);
            var all = df.dbGetClientProjects(mine);
            // Projects come newest year first, 2026 before 2025. Without an alias, LongDesc is the
            // description alone.
            Assert.Equal(new[] { p2, p1 }, all.Rows.Cast<DataRow>().Select(r => (int)r["fldProjectID"]));
            Assert.Equal("Tax Return " + Db.Tag, all.Rows[0]["LongDesc"]);
            Assert.Equal(p1, (int)df.dbGetClientProjects(mine, 2025).Rows[0]["fldProjectID"]);
            Assert.Equal(desc, df.dbGetProjectDescriptionID(p1));

            // Completing p2 stamps its complete date and drops it from the uncompleted lists,
            // which leaves 2026 with none.
            df.dbCompleteProject(p2);
            Assert.Equal(new[] { p1 }, df.dbGetClientProjectsUncompleted(mine).Rows.Cast<DataRow>().Select(r => (int)r["fldProjectID"]));
            Assert.Equal(0, df.dbGetClientProjectsUncompleted(mine, 2026).Rows.Count);
            Assert.IsType<DateTime>(Db.Scalar("SELECT fldProjectCompleteDate FROM tblProject WHERE fldProjectID = @p0", p2));
        }

        [Fact]
        public void CompanyAndEmployeeSettingsAreRead()
        {
            var df = Db.Df();
            // These two are read before any change, so they depend on the database's starting
            // values: start and end times shown, and no project required.
            Assert.True(df.dbTimeSheetShowStartEnd());
            Assert.False(df.dbTimeCardRequireProject());
            try
            {
                // Turns on several company 0 flags across both company tables. The flags left
                // alone (copy budget info, budget from time cards and required locations) must
                // still read false.
                Db.Exec("UPDATE tblMyCompanyInfo SET fldCopyProjectNotes = 1, fldProjectRequire = 1, fldTimeCardShowCompletedProjects = 1, fldProjectRequireDurations = 1, fldProjectUseStatusGroups = 1 WHERE fldCompanyID = 0");
                Db.Exec("UPDATE tblMyCompanyInfo2 SET fldAutoCreateProjectStatusOnReceived = 1 WHERE fldCompanyID = 0");
                Assert.True(df.dbCopyProjectNotes());
                Assert.False(df.dbCopyBudgetInfo());
                Assert.True(df.dbTimeCardRequireProject());
                Assert.True(df.dbGetTimeCardIncludesCompletedProjects());
                Assert.True(df.dbAutoCreateProjectStatusOnReceived());
                Assert.False(df.dbProjectBudgetUsesTimeCards());
                Assert.False(df.dbRequireProjectLocations());
                Assert.True(df.dbRequireProjectDurations());
                // Company assignment options come back as one row, with a default status ID of 0
                // here.
                var options = df.CompanyAssignmentOptions().Rows[0];
                Assert.Equal(true, options["fldProjectUseStatusGroups"]);
                Assert.Equal(0, options["fldProjectDefaultStatusID"]);
            }
            finally
            {
                // Each flag turned on above is set back to 0, even when an assert fails.
                Db.Exec("UPDATE tblMyCompanyInfo SET fldCopyProjectNotes = 0, fldProjectRequire = 0, fldTimeCardShowCompletedProjects = 0, fldProjectRequireDurations = 0, fldProjectUseStatusGroups = 0 WHERE fldCompanyID = 0");
                Db.Exec("UPDATE tblMyCompanyInfo2 SET fldAutoCreateProjectStatusOnReceived = 0 WHERE fldCompanyID = 0");
            }
            // For company 0, the tests expect pay period 1 with ending weekday 6, read as a short,
            // and one document settings row.
            var pay = df.dbGetPayPeriodInfo().Rows[0];
            Assert.Equal(1, pay["fldPayPeriodID"]);
            Assert.Equal((short)6, pay["fldPeriodEndingWeekDay"]);
            Assert.Equal(1, df.dbGetMyDocumentInfo().Rows.Count);
            // Project assignment options come from the description row: order enforced and default
            // status 4.
            int desc = Db.Insert("valTblProjectDescriptions", "fldProjectDescription", "Audit " + Db.Tag, "fldProjectEnforceStatusOrder", true, "fldProjectDefaultStatusID", 4);
            var projectOptions = df.ProjectAssignmentOptions(desc).Rows[0];
            Assert.Equal(true, projectOptions["fldProjectEnforceStatusOrder"]);
            Assert.Equal(4, projectOptions["fldProjectDefaultStatusID"]);
        }

        [Fact]
        public void PayPeriodFollowsTheEmployeesCompany()
        {
            var df = Db.Df();
            // Moving the signed-in employee to company 77 empties both the pay period info and the
            // contact list, so both follow the employee's current company. df was made before the
            // move, so the company is looked up on each call.
            Db.Exec("UPDATE tblEmployees SET fldCompanyID = 77 WHERE fldEmployeeID = @p0", Db.EmployeeID);
            try
            {
                Assert.Equal(0, df.dbGetPayPeriodInfo().Rows.Count);
                Assert.Equal(0, df.dbGetContactInfo().Rows.Count);
            }
            finally
            {
                Db.Exec("UPDATE tblEmployees SET fldCompanyID = 0 WHERE fldEmployeeID = @p0", Db.EmployeeID);
            }
        }

        [Fact]
        public void AssignmentsAreListedAndCompleted()
        {
            int project = Project(Contact("Assign"), 2026, Description());
            // Three current statuses get sort orders 3, 2 and 1 (3.0 - i for i = 0, 1, 2).
            int[] statuses = Enumerable.Range(0, 3).Select(i => Db.Insert("valTblProjectStatuses", "fldProjectStatusDesc", "Step" + i + " " + Db.Tag, "fldCurrent", true, "fldSortOrder", 3.0 - i)).ToArray();
            int desc = Description();
            // The description's group holds statuses[1] at position 2 and statuses[2] at position
            // 1.
            Db.Insert("tblProjectDescriptionStatusRelationships", "fldProjectDescriptionID", desc, "fldProjectStatusID", statuses[1], "fldSortOrder", 2);
            Db.Insert("tblProjectDescriptionStatusRelationships", "fldProjectDescriptionID", desc, "fldProjectStatusID", statuses[2], "fldSortOrder", 1);
            // statuses[1] and statuses[2] are assigned to the current employee, beginning
            // 2026-01-01 and 2026-01-02, and linked to the project. assigned holds the new
            // tblProjectStatus IDs.
            int[] assigned = new[] { 1, 2 }.Select(i =>
            {
                int id = Db.Insert("tblProjectStatus", "fldStatusDescriptionID", statuses[i], "fldStatusEmployeeID", Db.EmployeeID, "fldStatusBeginDate", new DateTime(2026, 1, i));
                Db.Insert("tblProjectStatusRelation", "fldProjectID", project, "fldProjectStatusID", id);
                return id;
            }).ToArray();
            var df = Db.Df();
            // An assignment's description is its status's description, so assigned[0] reads as
            // Step1.
            Assert.Equal("Step1 " + Db.Tag, df.dbGetAssignmentDesc(assigned[0]));
            Assert.Equal("Step1 " + Db.Tag, df.dbGetAssignment(assigned[0]).Rows[0]["fldProjectStatusDesc"]);
            Assert.Equal(2, df.dbGetProjectAssignments(project).Rows.Count);
            Assert.Equal(2, df.dbGetEmployeeProjectOpenAssignments(project).Rows.Count);
            // The open count comes back as a long, hence 2L.
            Assert.Equal(2L, df.dbEmployeeOpenAssignmentCount(project));
            // The current open assignment is assigned[0], the one that began first.
            Assert.Equal(assigned[0], df.dbGetEmployeeCurrentOpenAssignment(project).Rows[0]["fldStatusID"]);
            // The project's status IDs come back statuses[1] then statuses[2]: the order they were
            // assigned and began, not their sort orders of 2 and 1.
            Assert.Equal(new[] { statuses[1], statuses[2] }, df.dbGetProjectAssignmentsDescID(project).Rows.Cast<DataRow>().Select(r => (int)r[0]));
            // Both group lookups follow the group's own positions, so statuses[2] comes first. The
            // overload with no description still includes statuses[2].
            Assert.Equal(new[] { statuses[2], statuses[1] }, df.dbGetProjectDescAssignmentGroup(desc).Rows.Cast<DataRow>().Select(r => (int)r[0]));
            Assert.Equal(new[] { statuses[2], statuses[1] }, df.dbGetProjectAssignmentGroup(desc).Rows.Cast<DataRow>().Select(r => (int)r[0]));
            Assert.Contains(statuses[2], df.dbGetProjectDescAssignmentGroup().Rows.Cast<DataRow>().Select(r => (int)r[0]));

            // Completing assigned[0] sets its end date and leaves only assigned[1] open.
            df.dbCompleteAssignment(assigned[0]);
            Assert.Equal(assigned[1], df.dbGetProjectOpenAssignments(project).Rows.Cast<DataRow>().Single()["fldStatusID"]);
            Assert.IsType<DateTime>(Db.Scalar("SELECT fldStatusEndDate FROM tblProjectStatus WHERE fldStatusID = @p0", assigned[0]));
            // Completing all the project's assignments leaves none open, while the list of all the
            // employee's assignments still has both.
            df.dbCompleteAllProjectAssignments(project);
            Assert.Equal(0, df.dbGetProjectOpenAssignments(project).Rows.Count);
            Assert.Equal(2, df.dbGetEmployeeProjectAllAssignments(project).Rows.Count);
        }

        [Fact]
        public void TimeCardIsWrittenWithItsRates()
        {
            // The setup is a tier multiplier of 1.5, a client on rate tier 2, a work code price of
            // 85.5, a project rate of 120.25, and a staff rate of 60 with a tier 2 amount of 95.
            int tier = Db.Insert("valTblBillingTiers", "fldBillingTierMultiplier", 1.5);
            int client = Db.Insert("tblContacts", "fldCompanyName", "Rates " + Db.Tag, "fldBillingTierID", tier, "fldBillingRateTierID", 2);
            int project = Project(client, 2026, Description());
            int wc = Db.Insert("valTblWorkCodes", "fldWorkCodeNumeric", "999", "fldWorkCodeDesc", "Filing " + Db.Tag, "fldCurrent", true, "fldUnitPrice", 85.5m);
            Db.Insert("tblProjectRates", "fldProjectID", project, "fldWorkCodeID", wc, "fldEmployeeID", Db.EmployeeID, "fldClientRate", 120.25);
            Db.Insert("tblEmployeeBillingRates", "fldBillingRateEmployeeID", Db.EmployeeID, "fldBillingRateWorkCodeID", wc, "fldBillingRateAmount", 60m, "fldBillingRateTier2Amount", 95m);
            var df = Db.Df();
            Assert.Contains(wc, df.dbGetWorkCodes().Rows.Cast<DataRow>().Select(r => (int)r["fldWorkCodeID"]));
            // Each lookup returns its own source: unit price 85.5, project rate 120.25, staff tier
            // 2 amount 95 for rate tier 2, and multiplier 1.5.
            Assert.Equal(85.5f, df.dbGetWorkCodeRate(wc));
            Assert.Equal(120.25f, df.dbGetProjectRate(project, wc));
            Assert.Equal(95f, df.dbGetBillingTierRate(client, wc));
            Assert.Equal(1.5f, df.dbGetBillingMultiplier(client));

            int unbilled = InvoiceCode("U");
            // The full form records 9:15 to 10:45, which is 1.5 hours at 120.25. It is billable,
            // with the unbilled code, billable time 1.5, pay period 2026-03-06, source 3 and
            // source ID 41.
            df.dbCreateTimeCardRecord(client, "Filed " + Db.Tag, new DateTime(2026, 3, 2, 9, 15, 0), new DateTime(2026, 3, 2, 10, 45, 0), project, wc, 1.5f,
                new DateTime(2026, 3, 2), 120.25f, true, unbilled, 1.5f, new DateTime(2026, 3, 6), 3, 41);
            // The short form takes hours instead of start and end: 0.25 hours at 60, not billable,
            // so billable time is 0.
            df.dbCreateTimeCardRecord(client, "Call " + Db.Tag, wc, 0.25f, new DateTime(2026, 3, 3), 60f, false, unbilled, 0f, new DateTime(2026, 3, 6));
            var cards = Db.Scalar("SELECT COUNT(*) FROM tblTimeCard WHERE fldTimeCardContactID = @p0 AND fldTimeCardEmployeeID = @p1 AND fldTimeCardInvoiceCodeID = @p2", client, Db.EmployeeID, unbilled);
            Assert.Equal(2, Convert.ToInt32(cards));
            // The start time keeps only its time of day, stored on 1899-12-30, while the card date
            // keeps only the date.
            Assert.Equal(new DateTime(1899, 12, 30, 9, 15, 0), Db.Scalar("SELECT fldTimeCardStartTime FROM tblTimeCard WHERE fldTimeCardNote = @p0", "Filed " + Db.Tag));
            Assert.Equal(new DateTime(2026, 3, 2), Db.Scalar("SELECT fldTimeCardDate FROM tblTimeCard WHERE fldTimeCardNote = @p0", "Filed " + Db.Tag));
            Assert.Equal(41, Db.Scalar("SELECT fldTimeCardSourceID FROM tblTimeCard WHERE fldTimeCardNote = @p0", "Filed " + Db.Tag));
        }

        [Fact]
        public void InvoiceCodeIsFlatRateThenProjectBillingThenUnbilled()
        {
            // Work code 7 needs no row, because only its ID is matched against the flat rate list.
            int client = Contact("Invoice"), wc = 7;
            int plain = Project(client, 2026, Description()), billed = Project(client, 2026, Description(true));
            var df = Db.Df();
            // With no flat rate, a description with project billing gives P. Any other project, or
            // no project, gives U.
            Assert.Equal(InvoiceCode("U"), df.dbGetInvoiceCodeID(client, plain, wc));
            Assert.Equal(InvoiceCode("P"), df.dbGetInvoiceCodeID(client, billed, wc));
            Assert.Equal(InvoiceCode("U"), df.dbGetInvoiceCodeID(client, wc));

            // The enabled flat rate lists work codes 3 and 7 as comma-separated text.
            Db.Insert("tblInvoiceFlatRate", "fldContactID", client, "fldWorkCodeIDs", "3,7", "fldEnabled", true);
            // Work code 7 is listed, so F replaces U both with the plain project and with no
            // project. Work code 8 is not listed, so the billed project keeps P and no project
            // keeps U.
            Assert.Equal(InvoiceCode("F"), df.dbGetInvoiceCodeID(client, plain, wc));
            Assert.Equal(InvoiceCode("F"), df.dbGetInvoiceCodeID(client, wc));
            Assert.Equal(InvoiceCode("P"), df.dbGetInvoiceCodeID(client, billed, 8));
            Assert.Equal(InvoiceCode("U"), df.dbGetInvoiceCodeID(client, 8));
        }

        [Fact]
        public void DocumentRecordIsCreatedInItsSubFolder()
        {
            // Subfolders are valTblFileType rows, listed by fldFileTypeID.
            int folder = Db.Insert("valTblFileType", "fldFileTypeDescription", "Letters " + Db.Tag);
            int project = Project(Contact("Docs"), 2026, Description());
            var df = Db.Df();
            Assert.Contains(folder, df.dbGetSubFolders().Rows.Cast<DataRow>().Select(r => (int)r["fldFileTypeID"]));
            // The first record links a project, a subfolder and year 2026; the second passes 0 for
            // all three.
            df.dbCreateDocumentRecord(0, "letter.xlsx#/docs/letter.xlsx#", "Note", project, ".xlsx", DateTime.Today, DateTime.Today, folder, "letter" + Db.Tag, ".xlsx", "", 2026);
            df.dbCreateDocumentRecord(0, "plain.xlsx#/docs/plain.xlsx#", "", 0, ".xlsx", DateTime.Today, DateTime.Today, 0, "plain" + Db.Tag, ".xlsx", "", 0);
            Assert.Equal(project, Db.Scalar("SELECT fldDocumentProjectID FROM tblDocuments WHERE fldDocumentFileName = @p0 AND fldDocumentFileTypeID = @p1 AND fldDocumentYear = 2026 AND fldDocumentStaffID = @p2", "letter" + Db.Tag, folder, Db.EmployeeID));
            // A project ID of 0 is stored as NULL, not 0. The staff ID on the record is the
            // signed-in employee.
            Assert.Equal(DBNull.Value, Db.Scalar("SELECT fldDocumentProjectID FROM tblDocuments WHERE fldDocumentFileName = @p0", "plain" + Db.Tag));
        }

        [Fact]
        public void CallIsReadUpdatedCompletedAndSentToTimeCard()
        {
            // Creates a call of a new event type, plus an unread current event row that points at
            // the call through fldID.
            int type = Db.Insert("valTblScheduleColor", "fldScheduleColorDescription", "Phone " + Db.Tag);
            int call = Db.Insert("tblCalls", "fldSubject", "Rates", "fldNotes", "Asked", "fldCallResults", "Done", "fldEventTypeID", type, "fldActualHours", 0.5);
            int evt = Db.Insert("tblCurrentEvents", "fldID", call, "fldEventTypeID", type, "fldUnread", true);
            var df = Db.Df();
            // Each getter reads one column of the call. dbGetEventType maps the type ID to its
            // description.
            Assert.Equal(new object[] { "Asked", "Rates", "Done", 0.5, type, "Phone " + Db.Tag },
                new object[] { df.dbGetCallNotes(call), df.dbGetCallSubject(call), df.dbGetCallResults(call), df.dbGetCallTotalTime(call), df.dbGetCallTypeID(call), df.dbGetEventType(type) });
            // 9:00 to 11:15 is 2.25 hours, which becomes the call's total time. The short overload
            // changes the notes and hours only.
            df.dbUpdateCall(call, "Asked twice", new DateTime(2026, 3, 2, 9, 0, 0), new DateTime(2026, 3, 2, 11, 15, 0), 2.25f);
            Assert.Equal(2.25, df.dbGetCallTotalTime(call));
            df.dbUpdateCall(call, "Asked again", 1.75f);
            Assert.Equal("Asked again", df.dbGetCallNotes(call));
            // Completing stamps the current employee as the one who completed the call.
            // dbSendToTimeCard marks the row, named by table and key column, as sent.
            // dbUpdateActivityList marks the event done, dismissed and read.
            df.dbCompleteCall(call);
            df.dbSendToTimeCard(call, "tblCalls", "fldCallID");
            df.dbUpdateActivityList(call, type);
            Assert.Equal(Db.EmployeeID, Db.Scalar("SELECT fldCallCompletedStaffID FROM tblCalls WHERE fldCallID = @p0 AND fldCompleted = 1 AND fldSentToTimeCard = 1", call));
            Assert.Equal(false, Db.Scalar("SELECT fldUnread FROM tblCurrentEvents WHERE fldEventID = @p0 AND fldDone = 1 AND fldDismissed = 1", evt));
            // A table name that is not a plain name is rejected with ArgumentException.
            Assert.Throws<ArgumentException>(() => df.dbSendToTimeCard(call, "tblCalls; DROP TABLE tblCalls", "fldCallID"));
        }

        [Fact]
        public void ToDoIsReadUpdatedAndCompleted()
        {
            // Event type 5 is stored as given without a type row, since only the ID is read back.
            int todo = Db.Insert("tblToDos", "fldToDoSubject", "File", "fldToDoNotes", "Box 3", "fldToDoResults", "Filed", "fldEventTypeID", 5, "fldActualHours", 1.0);
            var df = Db.Df();
            Assert.Equal(new object[] { "Box 3", "File", "Filed", 1.0, 5 },
                new object[] { df.dbGetToDoNotes(todo), df.dbGetToDoSubject(todo), df.dbGetToDoResults(todo), df.dbGetToDoTotalTime(todo), df.dbGetToDoTypeID(todo) });
            // 9:00 to 9:30 is 0.5 hours. The short update, spelled dbUpdateToDO, sets the notes
            // and hours.
            df.dbUpdateToDo(todo, "Box 4", new DateTime(2026, 3, 2, 9, 0, 0), new DateTime(2026, 3, 2, 9, 30, 0), 0.5f);
            Assert.Equal(0.5, df.dbGetToDoTotalTime(todo));
            df.dbUpdateToDO(todo, "Box 5", 0.75f);
            Assert.Equal("Box 5", df.dbGetToDoNotes(todo));
            df.dbCompleteToDo(todo);
            Assert.Equal(Db.EmployeeID, Db.Scalar("SELECT fldToDoCompletedStaffID FROM tblToDos WHERE fldToDoID = @p0 AND fldToDoCompleted = 1", todo));
        }

        [Fact]
        public void ScheduleIsReadUpdatedAndCompleted()
        {
            int client = Contact("Meeting");
            // Schedule items start with 0 hours and 0 minutes. The company name comes from the
            // linked contact.
            int item = Db.Insert("tblSchedule", "fldScheduleContactID", client, "fldDisplayAs", "Review", "fldScheduleNotes", "Agenda", "fldScheduleResults", "Agreed", "fldScheduleTypeID", 2);
            var df = Db.Df();
            Assert.Equal(new object[] { "Agenda", "Review", "Agreed", 2, 0.0, 0.0, "Meeting " + Db.Tag },
                new object[] { df.dbGetScheduleNotes(item), df.dbGetScheduleSubject(item), df.dbGetScheduleResults(item), df.dbGetScheduleTypeID(item),
                    df.dbGetScheduleTotalHrs(item), df.dbGetScheduleTotalMins(item), df.dbGetScheduleCompanyName(item) });
            // Hours and minutes are kept in separate columns: the long update writes 1 and 30 for
            // 9:00 to 10:30, and the short one writes 2 and 15.
            df.dbUpdateSchedule(item, "Agenda 2", new DateTime(2026, 3, 2, 9, 0, 0), new DateTime(2026, 3, 2, 10, 30, 0), 1f, 30f);
            Assert.Equal(new[] { 1.0, 30.0 }, new[] { df.dbGetScheduleTotalHrs(item), df.dbGetScheduleTotalMins(item) });
            df.dbUpdateSchedule(item, "Agenda 3", 2f, 15f);
            Assert.Equal(15.0, df.dbGetScheduleTotalMins(item));
            df.dbCompleteSchedule(item);
            Assert.Equal(Db.EmployeeID, Db.Scalar("SELECT fldScheduleCompletedStaffID FROM tblSchedule WHERE fldScheduleID = @p0 AND fldScheduleCompleted = 1", item));
        }

        [Fact]
        public void ReviewIsReadUpdatedAndCompleted()
        {
            int doc = Db.Insert("tblDocuments", "fldDocumentFileName", "contract" + Db.Tag);
            // A review links to a document, whose file name dbGetDocumentName returns.
            int review = Db.Insert("tblDocumentReviews", "fldSubject", "Check", "fldNotes", "p. 2", "fldDocumentID", doc);
            var df = Db.Df();
            Assert.Equal(new object[] { "p. 2", "Check", doc, "contract" + Db.Tag },
                new object[] { df.dbGetReviewNotes(review), df.dbGetReviewSubject(review), df.dbGetReviewDocumentID(review), df.dbGetDocumentName(doc) });
            // The notes are changed before completion, and the final query checks that both the
            // new notes and the completed flag are there.
            df.dbUpdateReviewNotes(review, "p. 3");
            df.dbCompleteReview(review);
            Assert.Equal("p. 3", Db.Scalar("SELECT fldNotes FROM tblDocumentReviews WHERE fldDocumentReviewID = @p0 AND fldCompleted = 1", review));
        }

        [Fact]
        public void StaffAndMessengerLog()
        {
            // An employee of company 0 who is current but not logged in, so that the employee
            // shows up in the logged-out list.
            int away = Db.Insert("tblEmployees", "FullName", "Away " + Db.Tag, "fldCompanyID", 0, "fldCurrent", true, "fldCurrentlyLoggedIn", false, "fldSortOrder", 2.0);
            var df = Db.Df();
            var staff = df.dbGetAllStaff().Rows.Cast<DataRow>().Select(r => (int)r["fldEmployeeID"]).ToList();
            Assert.Contains(Db.EmployeeID, staff);
            Assert.Contains(away, staff);
            // The signed-in employee appears in the logged-in list, and the new employee in the
            // logged-out list.
            Assert.Contains(Db.EmployeeID, df.dbGetMessengerLoggedInEmployeeList().Rows.Cast<DataRow>().Select(r => (int)r["fldEmployeeID"]));
            Assert.Contains(away, df.dbGetMessengerLoggedOutEmployeeList().Rows.Cast<DataRow>().Select(r => (int)r["fldEmployeeID"]));
            Assert.Equal("Staff " + Db.Tag, df.dbGetEmployeeName());
            // Both IP lookups by employee ID return the same text, and looking that text up gives
            // back the employee's name.
            Assert.Equal("10.9." + Db.Tag, df.dbGetEmployeeIP(Db.EmployeeID));
            Assert.Equal("10.9." + Db.Tag, df.dbGetIPFromEmployeeID(Db.EmployeeID));
            Assert.Equal("Staff " + Db.Tag, df.dbGetEmployeeNameFromIP("10.9." + Db.Tag));
            // The log text written for an employee is read back for the same employee.
            df.dbCreateMessengerLog(away, "Back at 3 " + Db.Tag);
            Assert.Equal("Back at 3 " + Db.Tag, df.dbGetMessengerLog(away));
        }
    }
}
