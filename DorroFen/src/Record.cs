using System;

namespace DorroFen
{
    /// <summary>
    /// Record class - read attendance logs which refer to atd.
    /// </summary>	
    [Serializable]
    public class Record
    {
        #region Private Memeber Variables
        /// <summary>
        /// DN and DIN are stored as an independent pair; nothing here keeps DIN in step with DN.
        /// </summary>
        private int dn;
        private int din;
        /// <summary>
        /// Clock is DateTime.MinValue until assigned.
        /// </summary>
        private DateTime clock;
        /// <summary>
        /// VerifyMode, DoorEvent and DoorStatus are kept as raw ints with no validation or mapping
        /// in this class.
        /// </summary>
        private int verifyMode;
        private int doorEvent;
        private int doorStatus;
        #endregion

        #region Public Properties

        /// <summary>
        /// Personal number who are logged
        /// </summary>	
        public int DN
        {
            get { return this.dn; }
            set { this.dn = value; }
        }

        /// <summary>
        /// Index of personal number
        /// </summary>	
        public int DIN
        {
            get { return this.din; }
            set { this.din = value; }
        }

        /// <summary>
        /// The time of each event
        /// </summary>	
        public DateTime Clock
        {
            get { return this.clock; }
            set { this.clock = value; }
        }

        /// <summary>
        /// The authentication mode 
        /// </summary>	
        public int VerifyMode
        {
            get { return this.verifyMode; }
            set { this.verifyMode = value; }
        }

        /// <summary>
        /// The event who is logged
        /// </summary>	
        public int DoorEvent
        {
            get { return this.doorEvent; }
            set { this.doorEvent = value; }
        }

        /// <summary>
        /// The door open and close status
        /// </summary>	
        public int DoorStatus
        {
            get { return this.doorStatus; }
            set { this.doorStatus = value; }
        }

        #endregion

        #region Constructor

        /// <summary>
        /// The parameterless constructor lets serializers build an instance and then fill it
        /// through the setters.
        /// </summary>
        public Record()
        {

        }
        #endregion  
    }
}
