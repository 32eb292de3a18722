namespace Infragistics.Documents.Excel.Serialization.BIFF8.BiffRecords
{
    /// <summary>
    /// Provides a class that is capable of loading and saving data to and from a file in the BIFF8 format.
    /// </summary>
    internal class WINDOWPROTECTRecord : Biff8RecordBase
    {

		#region Methods

			#region Load

        #region Load

        /// <summary>
        /// Loads data from the Excel file in the BIFF8 format.
        /// </summary>
        /// <param name="manager">The manager object that manages the current workbook load operation.</param>
		public override void Load( BIFF8WorkbookSerializationManager manager )
        {
			// $19B.A1(26.1.8.123.1)
            manager.CurrentRecordStream.ReadUInt16();
        }

        #endregion // Load

			#endregion // Load
			
			#region Save

        #region Save

        /// <summary>
        /// Saves data to an Excel file in the BIFF8 format.
        /// </summary>
        /// <param name="manager">The manager object that manages the current workbook save operation.</param>
        public override void Save( BIFF8WorkbookSerializationManager manager )
        {
			// $19B.A1(26.1.8.123.1)
			manager.CurrentRecordStream.Write( (ushort)0 );
        }

        #endregion // Save

			#endregion // Save

		#endregion // Methods

        #region Type




        /// <summary>
        /// Returns the <see cref="BIFF8RecordType"/> that can be handled by this instance.
        /// </summary>
        public override BIFF8RecordType Type { get { return BIFF8RecordType.WINDOWPROTECT; } }

        #endregion

    }
}
