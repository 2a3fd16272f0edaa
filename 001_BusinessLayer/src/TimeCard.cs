/*
 * Builds and stores time card entries. Each Create overload takes a client, a work code and
 * optionally a project, plus either a start and end time or a ready total of hours. Some overloads
 * also take source values. Each one derives total hours, billable hours, billing rate, invoice
 * code and pay period end date before writing one record. Overloads with a project then check
 * whether project budgets use time cards and, if so, push the new time to staff totals and then to
 * the project. If the invoice code or pay period lookup fails, a message box is shown and 0 or
 * today's date is used, so the record is still written.
 */
using System;
using DataAccessLayer;
using System.Data;
using System.Globalization;

using System.Windows.Forms;

namespace BusinessLayer
{
    public class TimeCard
    {
        public TimeCard() { }

        #region ProjectMgr Methods

        /// <summary>
        /// Passes through the data layer's employee name lookup.
        /// </summary>
        public string getEmpName()
        {
            DataAccessLayer.DataFactory df = new DataAccessLayer.DataFactory();
            return df.dbGetEmployeeName();
        }
        #endregion



        #region Non-ProjectMgr Create

        /// <summary>
        /// Billing rate and invoice code are looked up by client, project and work code. Billable
        /// hours equal the total when Billable is true, and 0 otherwise.
        /// </summary>
        public void Create(Client c, Project p, WorkCode wc, string Note, DateTime StartTime, DateTime EndTime, DateTime Date, bool Billable)
        {
            DataAccessLayer.DataFactory df = new DataAccessLayer.DataFactory();
            BusinessLayer.BillingRate br = new BusinessLayer.BillingRate();
            LinqLayer.ProjectBudgetInfo pb = new LinqLayer.ProjectBudgetInfo();
            df.dbCreateTimeCardRecord(c.clientID, Note, StartTime, EndTime, p.projectID, wc.workCodeID, getTotalTime(StartTime, EndTime), Date, br.getBillingRate(c, p, wc), Billable, getInvoiceCodeID(c, p, wc), getBillableTime(getTotalTime(StartTime, EndTime), Billable), getPayPeriod(Date));
            if (df.dbProjectBudgetUsesTimeCards())
            {
                pb.PushTimeCardTimeToStaff(p.projectID);
                pb.PushStaffActualToProject(p.projectID);
            }
        }
        /// <summary>
        /// Without a project, rate and invoice code come from the client and work code only, and no
        /// budget push happens.
        /// </summary>
        public void Create(Client c, WorkCode wc, string Note, DateTime StartTime, DateTime EndTime, DateTime Date, bool Billable)
        {
            DataAccessLayer.DataFactory df = new DataAccessLayer.DataFactory();
            BusinessLayer.BillingRate br = new BusinessLayer.BillingRate();
            df.dbCreateTimeCardRecord(c.clientID, Note, StartTime, EndTime, wc.workCodeID, getTotalTime(StartTime, EndTime), Date, br.getBillingRate(c, wc), Billable, getInvoiceCodeID(c, wc), getBillableTime(getTotalTime(StartTime, EndTime), Billable), getPayPeriod(Date));
        }
        /// <summary>
        /// Takes hours directly instead of start and end times, so getTotalTime is skipped and
        /// TotalTime is stored as given.
        /// </summary>
        public void Create(Client c, WorkCode wc, string Note, float TotalTime, DateTime Date, bool Billable)
        {
            DataAccessLayer.DataFactory df = new DataAccessLayer.DataFactory();
            BusinessLayer.BillingRate br = new BusinessLayer.BillingRate();
            df.dbCreateTimeCardRecord(c.clientID, Note, wc.workCodeID, TotalTime, Date, br.getBillingRate(c, wc), Billable, getInvoiceCodeID(c, wc), getBillableTime(TotalTime, Billable), getPayPeriod(Date));
        }
        /// <summary>
        /// Here rate and invoice code are looked up by client and work code only. The project ID
        /// still goes into the record and drives the budget push.
        /// </summary>
        public void Create(Client c, Project p, WorkCode wc, string Note, float TotalTime, DateTime Date, bool Billable)
        {
            DataAccessLayer.DataFactory df = new DataAccessLayer.DataFactory();
            BusinessLayer.BillingRate br = new BusinessLayer.BillingRate();
            LinqLayer.ProjectBudgetInfo pb = new LinqLayer.ProjectBudgetInfo();
            df.dbCreateTimeCardRecord(c.clientID, Note, p.projectID, wc.workCodeID, TotalTime, Date, br.getBillingRate(c, wc), Billable, getInvoiceCodeID(c, wc), getBillableTime(TotalTime, Billable), getPayPeriod(Date));
            if (df.dbProjectBudgetUsesTimeCards())
            {
                pb.PushTimeCardTimeToStaff(p.projectID);
                pb.PushStaffActualToProject(p.projectID);
            }
        }

        /// <summary>
        /// Same steps as the first overload, with Source and SourceID passed through to the record.
        /// </summary>
        public void Create(Client c, Project p, WorkCode wc, string Note, DateTime StartTime, DateTime EndTime, DateTime Date, bool Billable, int Source, int SourceID)
        {
            DataAccessLayer.DataFactory df = new DataAccessLayer.DataFactory();
            BusinessLayer.BillingRate br = new BusinessLayer.BillingRate();
            LinqLayer.ProjectBudgetInfo pb = new LinqLayer.ProjectBudgetInfo();
            df.dbCreateTimeCardRecord(c.clientID, Note, StartTime, EndTime, p.projectID, wc.workCodeID, getTotalTime(StartTime, EndTime), Date, br.getBillingRate(c, p, wc), Billable, getInvoiceCodeID(c, p, wc), getBillableTime(getTotalTime(StartTime, EndTime), Billable), getPayPeriod(Date), Source, SourceID);
            if (df.dbProjectBudgetUsesTimeCards())
            {
                pb.PushTimeCardTimeToStaff(p.projectID);
                pb.PushStaffActualToProject(p.projectID);
            }
        }
        public void Create(Client c, WorkCode wc, string Note, DateTime StartTime, DateTime EndTime, DateTime Date, bool Billable, int Source, int SourceID)
        {
            DataAccessLayer.DataFactory df = new DataAccessLayer.DataFactory();
            BusinessLayer.BillingRate br = new BusinessLayer.BillingRate();
            df.dbCreateTimeCardRecord(c.clientID, Note, StartTime, EndTime, wc.workCodeID, getTotalTime(StartTime, EndTime), Date, br.getBillingRate(c, wc), Billable, getInvoiceCodeID(c, wc), getBillableTime(getTotalTime(StartTime, EndTime), Billable), getPayPeriod(Date), Source, SourceID);
        }
        /// <summary>
        /// Hours-based variant without a project, tagging the record with Source and SourceID.
        /// </summary>
        public void Create(Client c, WorkCode wc, string Note, float TotalTime, DateTime Date, bool Billable, int Source, int SourceID)
        {
            DataAccessLayer.DataFactory df = new DataAccessLayer.DataFactory();
            BusinessLayer.BillingRate br = new BusinessLayer.BillingRate();
            df.dbCreateTimeCardRecord(c.clientID, Note, wc.workCodeID, TotalTime, Date, br.getBillingRate(c, wc), Billable, getInvoiceCodeID(c, wc), getBillableTime(TotalTime, Billable), getPayPeriod(Date), Source, SourceID);
        }
        /// <summary>
        /// Hours-based variant with a project and source values. Like the untagged one, it uses the
        /// client and work code for rate and invoice code.
        /// </summary>
        public void Create(Client c, Project p, WorkCode wc, string Note, float TotalTime, DateTime Date, bool Billable, int Source, int SourceID)
        {
            DataAccessLayer.DataFactory df = new DataAccessLayer.DataFactory();
            BusinessLayer.BillingRate br = new BusinessLayer.BillingRate();
            LinqLayer.ProjectBudgetInfo pb = new LinqLayer.ProjectBudgetInfo();
            df.dbCreateTimeCardRecord(c.clientID, Note, p.projectID, wc.workCodeID, TotalTime, Date, br.getBillingRate(c, wc), Billable, getInvoiceCodeID(c, wc), getBillableTime(TotalTime, Billable), getPayPeriod(Date), Source, SourceID);
            if (df.dbProjectBudgetUsesTimeCards())
            {
                pb.PushTimeCardTimeToStaff(p.projectID);
                pb.PushStaffActualToProject(p.projectID);
            }
        }

        #endregion
        #region Helpers

        /// <summary>
        /// If the lookup throws, it shows the error and returns 0, so the time card is saved with
        /// invoice code 0.
        /// </summary>
        private int getInvoiceCodeID(Client c, Project p, WorkCode wc)
        {
            try
            {
                DataAccessLayer.DataFactory df = new DataAccessLayer.DataFactory();
                return df.dbGetInvoiceCodeID(c.clientID, p.projectID, wc.workCodeID);
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message + " getinvoiceid");
                return 0;
            }

        }

        /// <summary>
        /// Client and work code lookup, with the same message and 0 fallback on failure.
        /// </summary>
        private int getInvoiceCodeID(Client c, WorkCode wc)
        {
            try
            {
                DataAccessLayer.DataFactory df = new DataAccessLayer.DataFactory();
                return df.dbGetInvoiceCodeID(c.clientID, wc.workCodeID);
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message + " getinvoiceid");
                return 0;
            }

        }

        /// <summary>
        /// Finds the pay period end date for a card date using the first pay period settings row.
        /// The mode comes from fldPayPeriodID: 1 is weekly, 2 biweekly, 3 monthly and 4
        /// semi-monthly.
        /// </summary>
        private DateTime getPayPeriod(DateTime TimeCardDate)
        {
            try
            {
                DataAccessLayer.DataFactory df = new DataAccessLayer.DataFactory();
                DataTable payPeriod = new DataTable();
                payPeriod = df.dbGetPayPeriodInfo();
                DataRow dr = payPeriod.Rows[0];
                // Only the biweekly (2) and monthly (3) modes need the stored payroll end date. If
                // it is missing in those modes, the exception is caught below and today's date is
                // returned.
                if (dr["fldpayrollenddate"].ToString().Length < 1)
                {
                    if (int.Parse(dr["fldpayperiodid"].ToString()) == 2 || int.Parse(dr["fldpayperiodid"].ToString()) == 3) throw new Exception("Payroll information missing in Office Tools Pro");
                }
                DateTime convertedDate;
                // The setting runs from 1 to 7 and is shifted to DayOfWeek's 0 to 6. Example:
                // setting 7 becomes 6, Saturday, so a Wednesday card (3) moves 6 - 3 = 3 days.
                // With Friday (5), a Saturday card (6) moves 5 + 7 - 6 = 6 days.
                int pay_week_day_num = int.Parse(dr["fldPeriodEndingWeekDay"].ToString());


                //Adjust day order to match calendar
                if (pay_week_day_num == 1) pay_week_day_num = 0;
                else pay_week_day_num--;

                //Determine if date falls on the pay week day
                if ((int)TimeCardDate.DayOfWeek == pay_week_day_num) convertedDate = TimeCardDate;
                //date falls after the pay week day, move forward to the next one
                else if ((int)TimeCardDate.DayOfWeek > pay_week_day_num) convertedDate = TimeCardDate.AddDays(pay_week_day_num + 7 - (int)TimeCardDate.DayOfWeek);
                //date falls before the pay week day
                else convertedDate = TimeCardDate.AddDays(pay_week_day_num - (int)TimeCardDate.DayOfWeek);

                switch (int.Parse(dr["fldPayPeriodID"].ToString()))
                {
                    case 1: //weekly
                        return convertedDate;
                    case 2: //biweekly
                        // The gap is in week numbers between the rolled date and the stored end
                        // date. An odd gap moves the end one week later; for example, weeks 10 and
                        // 13 differ by 3, so 7 days are added.
                        int periodsApart = Math.Abs(WeekOfYear(convertedDate) - WeekOfYear(DateTime.Parse(dr["fldpayrollenddate"].ToString())));
                        if (periodsApart % 2 == 1) return convertedDate.AddDays(7);
                        else return convertedDate;
                    case 3: //monthly
                        // Example: the stored end is day 25 of month 1 and the card is day 10 of
                        // month 4. The gap is 3, and since 25 is at least 10, the result is day 25
                        // of month 4. If the stored day were below the card day, the stored date
                        // would be returned unchanged.
                        periodsApart = TimeCardDate.Month - DateTime.Parse(dr["fldpayrollenddate"].ToString()).Month;
                        if (DateTime.Parse(dr["fldPayRollEndDate"].ToString()).Day >= TimeCardDate.Day) return DateTime.Parse(dr["fldPayRollEndDate"].ToString()).AddMonths(periodsApart);
                        else return DateTime.Parse(dr["fldPayRollEndDate"].ToString());
                    case 4:  //semi monthly
                        // The two begin days mark where each half-month starts. With begin days 1
                        // and 16, day 10 returns 16 - 10 - 1 = 5 days later, day 15. Day 20
                        // returns the day before next month's day 1, the month's last day. A begin
                        // day the month cannot hold makes these constructors throw.
                        DateTime nextMonthPPE = new DateTime(TimeCardDate.AddMonths(1).Year, TimeCardDate.AddMonths(1).Month, int.Parse(dr["fldPeriod1stBegin"].ToString()));
                        DateTime currentMonthPPE = new DateTime(TimeCardDate.Year, TimeCardDate.Month, int.Parse(dr["fldPeriod1stBegin"].ToString()));
                        if (TimeCardDate.Day >= int.Parse(dr["fldperiod1stbegin"].ToString()) && TimeCardDate.Day < int.Parse(dr["fldPeriod2ndBegin"].ToString()))
                            return TimeCardDate.AddDays(int.Parse(dr["fldperiod2ndbegin"].ToString()) - TimeCardDate.Day - 1);
                        else if (TimeCardDate.Day >= int.Parse(dr["fldperiod1stbegin"].ToString())) return nextMonthPPE.AddDays(-1);
                        else return currentMonthPPE.AddDays(-1);
                    default:
                        // Any other mode returns the current date and time, including the time of
                        // day.
                        return DateTime.Now;
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message + " getpayperiod");
                // On any failure, today's date is returned, so the card still gets a pay period
                // value.
                return DateTime.Today;
            }

        }

        /// <summary>
        /// Rebuilds each time from its short date and short time text, then returns the difference
        /// in hours. Where the short time pattern omits seconds, this drops them, so 09:00:40 to
        /// 10:30:10 gives 1.5. An end before the start gives a negative value, and nothing is
        /// caught here.
        /// </summary>
        private float getTotalTime(DateTime StartTime, DateTime EndTime)
        {
            StartTime = DateTime.Parse(StartTime.ToShortDateString() + " " + StartTime.ToShortTimeString());
            EndTime = DateTime.Parse(EndTime.ToShortDateString() + " " + EndTime.ToShortTimeString());
            return float.Parse(EndTime.Subtract(StartTime).TotalHours.ToString());
        }

        /// <summary>
        /// Non-billable cards keep their total hours but record 0 billable hours.
        /// </summary>
        private float getBillableTime(float TotalTime, bool Billable)
        {
            try
            {
                if (Billable) return TotalTime;
                else return 0;
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message + " getbillabletime");
                return 0;
            }
        }

        /// <summary>
        /// Uses the current UI culture's calendar with weeks starting Monday, where week 1 is the
        /// first week with four days in the new year. A failure shows a message and returns 0.
        /// </summary>
        private int WeekOfYear(DateTime dt)
        {
            try
            {
                return CultureInfo.CurrentUICulture.Calendar.GetWeekOfYear(dt, CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday);
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message + " weekofyear");
                return 0;
            }

        }
        #endregion
    }
}
