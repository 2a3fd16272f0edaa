/*
 * Checks the order in which BillingRate picks an hourly rate for a client, project and work code.
 * Each test inserts its own rows through Db and compares one float result. A project rate wins
 * over the staff rate. Without a project rate, the client's rate tier selects a staff tier column.
 * With no staff rate at all, the work code's unit price is scaled by the client's tier multiplier.
 */
using Xunit;

namespace BusinessLayer.Tests
{
    public class BillingRateTests
    {
        [Fact]
        public void ProjectRateComesFirst()
        {
            Client c = Db.Contact("Rate");
            WorkCode wc = Db.WorkCode(80);
            Project p = Db.Project(c, Db.ProjectDesc("Rate"), 2026, false);
            // Both a project rate of 95 and a plain staff rate of 100 exist for the same employee
            // and work code, so a result of 95 shows the project rate is read first.
            Db.Scalar("INSERT INTO tblProjectRates (fldProjectID, fldEmployeeID, fldWorkCodeID, fldClientRate) VALUES (@p0, @p1, @p2, 95)", p.projectID, Db.EmployeeID, wc.workCodeID);
            Db.Scalar("INSERT INTO tblEmployeeBillingRates (fldBillingRateEmployeeID, fldBillingRateWorkCodeID, fldBillingRateAmount) VALUES (@p0, @p1, 100)", Db.EmployeeID, wc.workCodeID);

            Assert.Equal(95f, new BillingRate().getBillingRate(c, p, wc));
        }

        [Fact]
        public void WithoutProjectRateTheClientsTierRateApplies()
        {
            Client c = Db.Contact("Tier");
            WorkCode wc = Db.WorkCode(80);
            Project p = Db.Project(c, Db.ProjectDesc("Tier"), 2026, false);
            // Rate tier 2 selects fldBillingRateTier2Amount (130) over the base amount of 100. The
            // second call passes no project and still gets 130.
            Db.Scalar("UPDATE tblContacts SET fldBillingRateTierID = 2 WHERE fldContactID = @p0", c.clientID);
            Db.Scalar("INSERT INTO tblEmployeeBillingRates (fldBillingRateEmployeeID, fldBillingRateWorkCodeID, fldBillingRateAmount, fldBillingRateTier2Amount) VALUES (@p0, @p1, 100, 130)", Db.EmployeeID, wc.workCodeID);

            Assert.Equal(130f, new BillingRate().getBillingRate(c, p, wc));
            Assert.Equal(130f, new BillingRate().getBillingRate(c, null, wc));
        }

        [Fact]
        public void WithoutStaffRatesTheWorkCodePriceTimesTheTierMultiplierApplies()
        {
            Client c = Db.Contact("Multiplier");
            Client plain = Db.Contact("Plain");
            WorkCode wc = Db.WorkCode(80);
            // The work code's unit price is 80 and this tier's multiplier is 1.5, so 80 × 1.5 =
            // 120. The contact with no tier gets the unit price of 80 unchanged. This overload
            // takes no project.
            int tier = Db.Insert("INSERT INTO valTblBillingTiers (fldBillingTierMultiplier) VALUES (1.5)");
            Db.Scalar("UPDATE tblContacts SET fldBillingTierID = @p0 WHERE fldContactID = @p1", tier, c.clientID);

            Assert.Equal(120f, new BillingRate().getBillingRate(c, wc));
            Assert.Equal(80f, new BillingRate().getBillingRate(plain, wc));
        }
    }
}
