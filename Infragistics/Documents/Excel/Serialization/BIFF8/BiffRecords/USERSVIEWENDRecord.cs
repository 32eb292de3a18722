using System;


namespace Infragistics.Documents.Excel.Serialization.BIFF8.BiffRecords
{
    /// <summary>
    /// Provides a class that is capable of loading and saving data to and from a file in the BIFF8 format.
    /// </summary>
    internal class USERSVIEWENDRecord : Biff8RecordBase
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
			// This is the custom view pushed by USERSVIEWBEGINRecord. If it is absent, that record
			// pushed nothing, so nothing is popped here.
			Infragistics.Documents.Excel.CustomView cv = (Infragistics.Documents.Excel.CustomView)manager.ContextStack[ typeof( Infragistics.Documents.Excel.CustomView ) ];

			if ( cv == null )
				return;

			// $1B1.A1(26.1.8.123.1)  reserved bits
			bool unused = System.Convert.ToBoolean( manager.CurrentRecordStream.ReadUInt16() );

			// The pops reverse the push order in USERSVIEWBEGINRecord. Print options are popped
			// last, and only when SavePrintOptions is set, exactly as in the push.
			manager.ContextStack.Pop();	// CustomViewDisplayOptions
			manager.ContextStack.Pop();	// CustomView

			if ( cv.SavePrintOptions )
				manager.ContextStack.Pop(); // PrintOptions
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
			// $1B1.A1(26.1.8.123.1)  reserved bits
			manager.CurrentRecordStream.Write( System.Convert.ToUInt16( true ) );
        }

        #endregion // Save

			#endregion // Save

		#endregion // Methods

        #region Type




        /// <summary>
        /// Returns the <see cref="BIFF8RecordType"/> that can be handled by this instance.
        /// </summary>
        public override BIFF8RecordType Type { get { return BIFF8RecordType.USERSVIEWEND; } }

        #endregion

    }
}
