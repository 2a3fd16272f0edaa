/*
 * Tests TimeCard.Create. From a client, an optional project, a work code, times and flags, Create
 * writes a tblTimeCard row with a rate, an invoice code and a pay period. With budget tracking on,
 * it also adds to the project's actual totals. Company pay settings are changed through
 * Db.CompanySetting only around each Create call. Cards are found again by a note unique to the
 * test and run.
 */
using System;
using System.Data;
using Xunit;

namespace BusinessLayer.Tests
{
    public class TimeCardTests
    {
        /// <summary>
        /// Turns an invoice code ID from a card back into its abbreviation, so the asserts can name
        /// codes by letter.
        /// </summary>
        static string Code(object invoiceCodeID)
        {
            return (string)Db.Scalar("SELECT fldInvoiceCodeAbbrev FROM valTblInvoiceCode WHERE fldInvoiceCodeID = @p0", invoiceCodeID);
        }

        /// <summary>
        /// The work code's price is 0 and a staff rate exists for the current employee, so any rate
        /// on the card must come from the staff rate.
        /// </summary>
        static WorkCode RatedWorkCode(decimal amount)
        {
            WorkCode wc = Db.WorkCode(0);
            Db.Scalar("INSERT INTO tblEmployeeBillingRates (fldBillingRateEmployeeID, fldBillingRateWorkCodeID, fldBillingRateAmount) VALUES (@p0, @p1, @p2)", Db.EmployeeID, wc.workCodeID, amount);
            return wc;
        }

        [Fact]
        public void CreateWithProjectPostsRateCodeAndPayPeriodAndPushesBudget()
        {
            Client c = Db.Contact("Budget");
            WorkCode wc = Db.WorkCode(10);
            int desc = Db.Insert("INSERT INTO valTblProjectDescriptions (fldProjectDescription, fldUseProjectBilling) VALUES (@p0, 1)", "Audit " + Db.Tag);
            Project p = Db.Project(c, desc, 2026, false);
            // The project rate has a client rate of 95 and a staff rate of 40.
            Db.Scalar("INSERT INTO tblProjectRates (fldProjectID, fldEmployeeID, fldWorkCodeID, fldClientRate, fldStaffRate) VALUES (@p0, @p1, @p2, 95, 40)", p.projectID, Db.EmployeeID, wc.workCodeID);
            string note = "budget " + Db.Tag;
            // Sets weekly pay ending on weekday 6, with time cards feeding the budget. The card
            // runs 9:00 to 10:30 on Monday 2026-12-14, which is 1.5 hours.
            using (new Db.CompanySetting("fldPayPeriodID", 1))
            using (new Db.CompanySetting("fldPeriodEndingWeekDay", 6))
            using (new Db.CompanySetting("fldBudgetUsesTimeCards", true))
                new TimeCard().Create(c, p, wc, note, new DateTime(2026, 12, 14, 9, 0, 0), new DateTime(2026, 12, 14, 10, 30, 0), new DateTime(2026, 12, 14), true);

            DataRow tc = Db.Row("SELECT * FROM tblTimeCard WHERE fldTimeCardNote = @p0", note);
            // The project rate of 95 beats the work code's price of 10. The code is P because the
            // description uses project billing. The pay period is Friday 2026-12-18, the end of
            // that week.
            Assert.Equal(95.0, Convert.ToDouble(tc["fldTimeCardBillableRate"]));
            Assert.Equal(1.5, Convert.ToDouble(tc["fldTimeCardBillableTime"]));
            Assert.Equal("P", Code(tc["fldTimeCardInvoiceCodeID"]));
            Assert.Equal(new DateTime(2026, 12, 18), tc["fldTimeCardPayPeriod"]);
            DataRow pr = Db.Row("SELECT fldProjectActualHours, fldProjectActualDollars, fldActualRetailDollars FROM tblProject WHERE fldProjectID = @p0", p.projectID);
            // Actual hours are 1.5. Actual dollars are 1.5 × staff rate 40 = 60. Retail dollars
            // are 1.5 × client rate 95 = 142.5.
            Assert.Equal(1.5, Convert.ToDouble(pr["fldProjectActualHours"]));
            Assert.Equal(60m, Convert.ToDecimal(pr["fldProjectActualDollars"]));
            Assert.Equal(142.5m, Convert.ToDecimal(pr["fldActualRetailDollars"]));
        }

        [Fact]
        public void CreateWithoutProjectTakesFlatRateCodeAndSource()
        {
            Client c = Db.Contact("Flat");
            WorkCode wc = RatedWorkCode(120);
            // The flat rate's work code list is comma-separated text that includes the new work
            // code.
            Db.Scalar("INSERT INTO tblInvoiceFlatRate (fldContactID, fldEnabled, fldWorkCodeIDs) VALUES (@p0, 1, @p1)", c.clientID, "0," + wc.workCodeID);
            string note = "flat " + Db.Tag;
            // This overload takes hours instead of start and end: 2.25 hours, not billable, source
            // 3, source ID 77.
            new TimeCard().Create(c, wc, note, 2.25f, new DateTime(2026, 12, 15), false, 3, 77);

            DataRow tc = Db.Row("SELECT * FROM tblTimeCard WHERE fldTimeCardNote = @p0", note);
            // The staff rate of 120 applies. Billable time is 0 because the card is not billable,
            // while total time keeps 2.25. The code is F from the flat rate, and no project ID is
            // stored.
            Assert.Equal(120.0, Convert.ToDouble(tc["fldTimeCardBillableRate"]));
            Assert.Equal(2.25, Convert.ToDouble(tc["fldTimeCardTotalTime"]));
            Assert.Equal(0.0, Convert.ToDouble(tc["fldTimeCardBillableTime"]));
            Assert.Equal("F", Code(tc["fldTimeCardInvoiceCodeID"]));
            Assert.Equal(3, tc["fldTimeCardSource"]);
            Assert.Equal(77, tc["fldTimeCardSourceID"]);
            Assert.Equal(DBNull.Value, tc["fldTimeCardProjectID"]);
        }

        [Theory]
        [InlineData(1, 6, "2026-01-02", "2026-12-14", "2026-12-18")] // weekly, ending Friday
        [InlineData(1, 1, "2026-01-02", "2026-12-13", "2026-12-13")] // weekly, ending Sunday: a Sunday card stays in its week
        [InlineData(2, 6, "2026-01-02", "2026-01-05", "2026-01-16")] // every other Friday from the payroll end date
        [InlineData(3, 6, "2026-01-25", "2026-03-10", "2026-03-25")] // monthly, on the payroll end day
        [InlineData(4, 6, "2026-01-02", "2026-12-20", "2026-12-31")] // semi-monthly from the 1st and the 16th
        public void PayPeriodFollowsTheCompanySchedule(int periodID, int weekDay, string payrollEnd, string date, string expected)
        {
            // The rows make these cases. Monday 12-14 moves to Friday 12-18. With a payroll end of
            // Friday Jan 2, Monday Jan 5 falls in the two weeks ending Jan 16. Monthly on the
            // 25th, Mar 10 moves to Mar 25. Dec 20 falls in the half that starts on the 16th and
            // ends Dec 31.
            Client c = Db.Contact("Pay");
            WorkCode wc = RatedWorkCode(50);
            // The note includes period and weekday so that each case's card is found on its own.
            string note = "pay " + periodID + weekDay + " " + Db.Tag;
            using (new Db.CompanySetting("fldPayPeriodID", periodID))
            using (new Db.CompanySetting("fldPeriodEndingWeekDay", weekDay))
            using (new Db.CompanySetting("fldPayRollEndDate", DateTime.Parse(payrollEnd)))
            using (new Db.CompanySetting("fldPeriod1stBegin", 1))
            using (new Db.CompanySetting("fldPeriod2ndBegin", 16))
                new TimeCard().Create(c, wc, note, 1f, DateTime.Parse(date), true);

            Assert.Equal(DateTime.Parse(expected), Db.Scalar("SELECT fldTimeCardPayPeriod FROM tblTimeCard WHERE fldTimeCardNote = @p0", note));
        }
    }
}
