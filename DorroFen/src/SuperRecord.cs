using System;

namespace DorroFen
{
    /// <summary>
    /// SuperRecord class - read management logs which refer to err, scsv.
    /// </summary>	
    [Serializable]
    public class SuperRecord
    {
        #region Private Memeber Variables

        /// <summary>
        /// Each logged entry carries two numbers, UDN and SDN, each with its own index, UDIN and
        /// SDIN; the properties keep them as separate pairs.
        /// </summary>
        private int udn;
        private int sdn;
        private int udin;
        private int sdin;
        /// <summary>
        /// Clock defaults to DateTime.MinValue until a caller sets it, so an unset entry shows that
        /// value rather than null.
        /// </summary>
        private DateTime clock;
        /// <summary>
        /// Manipulation and BackupNumber are stored as raw ints with no mapping or range check
        /// here.
        /// </summary>
        private int manipulation;
        private int backupNumber;

        #endregion

        #region Public Properties

        /// <summary>
        /// Personal number who are logged
        /// </summary>	
        public int UDN
        {
            get { return this.udn; }
            set { this.udn = value; }
        }

        /// <summary>
        /// Serial number which are logged
        /// </summary>	
        public int SDN
        {
            get { return this.sdn; }
            set { this.sdn = value; }
        }

        /// <summary>
        /// Index of personal number
        /// </summary>	
        public int UDIN
        {
            get { return this.udin; }
            set { this.udin = value; }
        }

        /// <summary>
        /// Index of serial number
        /// </summary>	
        public int SDIN
        {
            get { return this.sdin; }
            set { this.sdin = value; }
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
        /// The event who is logged
        /// </summary>	
        public int Manipulation
        {
            get { return this.manipulation; }
            set { this.manipulation = value; }
        }

        /// <summary>
        /// Backup number
        /// </summary>	
        public int BackupNumber
        {
            get { return this.backupNumber; }
            set { this.backupNumber = value; }
        }
        #endregion

        #region Constructor

        /// <summary>
        /// The empty constructor leaves every field at its default, which XML or binary
        /// serialization also relies on when rebuilding an instance.
        /// </summary>
        public SuperRecord()
        {

        }
        #endregion
    }
}
