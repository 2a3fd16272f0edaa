/*
 * Plain holder for four assignment flags. GetAssignmentOptions fills each one from one column of
 * the chosen project or company settings row.
 */
namespace BusinessLayer
{
    public class AssignmentOptions
    {
        /// <summary>
        /// Backing fields start false, which is also what a null or non-bool settings cell yields
        /// when read.
        /// </summary>
        private bool _UseAssignmentGroups;
        private bool _EnforceAssignmentOrder;
        private bool _AllowMultipleAssignments;
        private bool _CreateAssignmentGroups;

        public bool UseAssignmentGroups
        {
            get { return _UseAssignmentGroups; }
            set { _UseAssignmentGroups = value; }
        }
        public bool EnforceAssignmentOrder
        {
            get { return _EnforceAssignmentOrder; }
            set { _EnforceAssignmentOrder = value; }
        }
        public bool AllowMultipleAssignments
        {
            get { return _AllowMultipleAssignments; }
            set { _AllowMultipleAssignments = value; }
        }
        public bool CreateAssignmentGroups
        {
            get { return _CreateAssignmentGroups; }
            set { _CreateAssignmentGroups = value; }
        }
    }
}
