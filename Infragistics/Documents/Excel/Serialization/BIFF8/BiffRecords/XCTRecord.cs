namespace Infragistics.Documents.Excel.Serialization.BIFF8.BiffRecords
{
    /// <summary>
    /// Provides a class that is capable of loading and saving data to and from a file in the BIFF8 format.
    /// </summary>
    internal class XCTRecord : Biff8RecordBase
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
			// $59.A1(26.1.6.92.2) number of preceding formatting CRM records
            manager.CurrentRecordStream.ReadUInt16();
			// This is the index of the external sheet the following records belong to. The count
			// read before it is discarded.
			int continuingSheetNumber = manager.CurrentRecordStream.ReadUInt16();

			// Records that follow are routed to this external sheet index, so this record must
			// come before the data it introduces.
			manager.PrepareForDataFromExternalWorksheetIndex( continuingSheetNumber );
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
        }

        #endregion // Save


			#endregion // Save

		#endregion // Methods

        #region Type




        /// <summary>
        /// Returns the <see cref="BIFF8RecordType"/> that can be handled by this instance.
        /// </summary>
        public override BIFF8RecordType Type { get { return BIFF8RecordType.XCT; } }

        #endregion

    }
}
