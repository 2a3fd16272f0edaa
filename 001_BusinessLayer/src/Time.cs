using System;

namespace BusinessLayer
{
    public class Time
    {
        // Reads TimeText as a time of day; text that is no time gives the current time.
        public bool ValidateTime(string TimeText, ref DateTime ValidTime)
        {
            if (DateTime.TryParse(TimeText, out ValidTime)) return true;
            ValidTime = DateTime.Now;
            return false;
        }
    }
}
