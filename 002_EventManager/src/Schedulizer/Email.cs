namespace Schedulizer
{
    using System;

    // A mail matched to a contact, named as the .msg document it would be filed as.
    public class Email
    {
        public string Notes { get; set; }
        public DateTime DocDate { get; set; }
        public int Year { get; set; }
        public int ContactID { get; set; }
        public string FileName { get; set; }
        public string FileExtension { get; set; }
        public string EntryID { get; set; }
        public bool SentItem { get; set; }
    }
}
