using DataAccessLayer;

namespace BusinessLayer
{
    public class BillingRate
    {
        // Most specific first: the employee's rate on the project, the employee's rate for the
        // client's billing tier, then the work code's unit price times the client's tier multiplier.
        public float getBillingRate(Client c, Project p, WorkCode wc)
        {
            DataFactory df = new DataFactory();
            float rate = 0;
            if (p != null) rate = df.dbGetProjectRate(p.projectID, wc.workCodeID);
            if (rate > 0) return rate;
            return getBillingRate(c, wc);
        }

        public float getBillingRate(Client c, WorkCode wc)
        {
            DataFactory df = new DataFactory();
            float rate = df.dbGetBillingTierRate(c.clientID, wc.workCodeID);
            if (rate > 0) return rate;
            float multiplier = df.dbGetBillingMultiplier(c.clientID);
            rate = df.dbGetWorkCodeRate(wc.workCodeID);
            if (multiplier > 0) return rate * multiplier;
            return rate;
        }
    }
}
