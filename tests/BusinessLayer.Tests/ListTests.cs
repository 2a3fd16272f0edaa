/*
 * Checks the list managers that fill themselves from the database: clients, a client's projects
 * filtered by year and completion, work codes, years and priorities. It also checks the Strings
 * helpers. Each manager is filled by one Add call and read through Cast, so results are compared
 * in the manager's own order.
 */
using System;
using System.Linq;
using Xunit;

namespace BusinessLayer.Tests
{
    public class ListTests
    {
        [Fact]
        public void ClientsAndTheirProjectsByYearAndCompletion()
        {
            Client c = Db.Contact("Lists");
            int desc = Db.ProjectDesc("Tax");
            Project done = Db.Project(c, desc, 2025, true);
            // Inserted directly so that the project can carry an alias, which yearProject shows
            // later.
            int open = Db.Insert("INSERT INTO tblProject (fldProjectContactID, fldProjectDescriptionID, fldProjectYear, fldProjectCompleted, fldProjectAlias) VALUES (@p0, @p1, 2026, 0, 'Amended')", c.clientID, desc);

            ClientManager clients = new ClientManager();
            clients.AddAll();
            Assert.Contains(clients.Cast<Client>(), x => x.clientID == c.clientID && x.clientName == c.clientName);

            // Runs one fill call on a new ProjectManager and returns the project IDs in list
            // order.
            Func<Action<ProjectManager>, int[]> ids = fill => { ProjectManager pm = new ProjectManager(); fill(pm); return pm.Cast<Project>().Select(x => x.projectID).ToArray(); };
            // Projects come newest year first: the 2026 project before the 2025 one.
            Assert.Equal(new[] { open, done.projectID }, ids(pm => pm.AddAll(c.clientID)));
            Assert.Equal(new[] { done.projectID }, ids(pm => pm.AddAll(c.clientID, 2025)));
            Assert.Equal(new[] { open }, ids(pm => pm.AddAllUncompleted(c.clientID)));
            // The only 2025 project is completed, so the uncompleted filter for that year finds
            // nothing.
            Assert.Empty(ids(pm => pm.AddAllUncompleted(c.clientID, 2025)));

            ProjectManager one = new ProjectManager();
            one.Add(open);
            // yearProject joins the year, the description and the alias with " - ".
            Assert.Equal("2026 - Tax " + Db.Tag + " - Amended", one[0].yearProject);
        }

        [Fact]
        public void WorkCodesYearsAndPriorities()
        {
            WorkCode wc = Db.WorkCode(0);
            WorkCodeManager codes = new WorkCodeManager();
            codes.AddAll();
            Assert.Contains(codes.Cast<WorkCode>(), x => x.workCodeID == wc.workCodeID && x.workCodeDesc == wc.workCodeDesc && x.workCodeNumeric == "9");

            YearManager years = new YearManager();
            years.AddAll();
            // Years start at 1991 and run at least to the current year.
            Assert.Equal(1991, years[0].YearValue);
            Assert.Contains(years.Cast<Year>(), x => x.YearValue == DateTime.Today.Year);

            // Priorities need no fill call: a new manager already holds these five, in this order.
            Assert.Equal(new[] { "Immediate", "Urgent", "Important", "Routine", "FYI" }, new PriorityManager().Cast<Priority>().Select(x => x.Desc));
        }

        [Fact]
        public void StringsJoinAndDefault()
        {
            Strings s = new Strings();
            // The separator is added only when both parts have text; a null or empty part leaves
            // the other part alone. The default separator is a space. nz returns the fallback for
            // null and otherwise the value as text.
            Assert.Equal("Smith, John", s.ConcatenateStrings("Smith", "John", ", "));
            Assert.Equal("John", s.ConcatenateStrings(null, "John", ", "));
            Assert.Equal("Smith", s.ConcatenateStrings("Smith", "", ", "));
            Assert.Equal("John Smith", s.ConcatenateStrings("John", "Smith"));
            Assert.Equal("n/a", s.nz(null, "n/a"));
            Assert.Equal("5", s.nz(5, "n/a"));
        }
    }
}
