namespace DorroFen
{
    /// <summary>
    /// Status class - count of data number of each file.
    /// </summary>	
    public class Status
    {
        #region Private Memeber Variables

        /// <summary>
        /// Every count is a plain int with no range check, so a setter accepts negative or
        /// inconsistent values as given.
        /// </summary>
        private int numberOfManagers;
        private int numberOfUsers;
        private int fingerprints;
        private int passwords;
        private int cards;

        /// <summary>
        /// The newly counts have no such marker and start at 0, so 0 here cannot show whether the
        /// value was ever set.
        /// </summary>
        private int newlyManagement;
        private int newlyAttendance;

        private int allAttendance;
        private int allManagement;

        #endregion

        #region Constructor
        /// <summary>
        /// All other counts keep the default of 0 until assigned.
        /// </summary>
        public Status()
        {
            // AllAttendance starts at -1 rather than 0, so a Status that has never been filled in
            // can be told apart from a device that reports zero attendance logs.
            this.allAttendance = -1;
            // AllManagement uses the same -1 start; callers reading either total should treat a
            // negative value as no count yet, not as an empty log.
            this.allManagement = -1;
        }
        #endregion

        #region Public Properties
        /// <summary>
        /// Number of managers
        /// </summary>	
        public int Managers
        {
            get { return this.numberOfManagers; }
            set { this.numberOfManagers = value; }
        }

        /// <summary>
        /// Number of users
        /// </summary>	
        public int Users
        {
            get { return this.numberOfUsers; }
            set { this.numberOfUsers = value; }
        }

        /// <summary>
        /// Number of Fingerprints
        /// </summary>	
        public int Fingerprints
        {
            get { return this.fingerprints; }
            set { this.fingerprints = value; }
        }

        /// <summary>
        /// Number of passwords
        /// </summary>	
        public int Passwords
        {
            get { return this.passwords; }
            set { this.passwords = value; }
        }

        /// <summary>
        /// Number of cards
        /// </summary>	
        public int Cards
        {
            get { return this.cards; }
            set { this.cards = value; }
        }

        /// <summary>
        /// Number of log data which are not checked
        /// </summary>	
        public int NewlyManagement
        {
            get { return this.newlyManagement; }
            set { this.newlyManagement = value; }
        }

        /// <summary>
        /// Number of log data which are not checked
        /// </summary>	
        public int NewlyAttendance
        {
            get { return this.newlyAttendance; }
            set { this.newlyAttendance = value; }
        }

        /// <summary>
        /// Number of all log data
        /// </summary>	
        public int AllAttendance
        {
            get { return this.allAttendance; }
            set { this.allAttendance = value; }
        }

        /// <summary>
        /// Number of all log data
        /// </summary>	
        public int AllManagement
        {
            get { return this.allManagement; }
            set { this.allManagement = value; }
        }

        #endregion
    }
}
