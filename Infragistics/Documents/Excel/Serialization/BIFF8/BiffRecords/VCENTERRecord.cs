using System;


namespace Infragistics.Documents.Excel.Serialization.BIFF8.BiffRecords
{
    /// <summary>
    /// Provides a class that is capable of loading and saving data to and from a file in the BIFF8 format.
    /// </summary>
    internal class VCENTERRecord : Biff8RecordBase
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
			// Print options are found on the context stack, so inside a custom view this updates
			// the view's print options instead of the sheet's. When none are on the stack, the
			// field is not read.
			Infragistics.Documents.Excel.PrintOptions po = (Infragistics.Documents.Excel.PrintOptions)manager.ContextStack[ typeof( Infragistics.Documents.Excel.PrintOptions ) ];

			if ( po == null )
				return;

			// $214.A1(26.1.6.116.1) vertical alignment of print
			po.CenterVertically	= System.Convert.ToBoolean( manager.CurrentRecordStream.ReadUInt16() );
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
			// When no print options are on the stack, nothing is written, so the record has no
			// body.
			Infragistics.Documents.Excel.PrintOptions po = (Infragistics.Documents.Excel.PrintOptions)manager.ContextStack[ typeof( Infragistics.Documents.Excel.PrintOptions ) ];

			if ( po == null )
				return;

			// $214.A1(26.1.6.116.1) vertical alignment of print
			manager.CurrentRecordStream.Write( System.Convert.ToUInt16( po.CenterVertically ) );
        }

        #endregion // Save

			#endregion // Save

		#endregion // Methods

        #region Type




        /// <summary>
        /// Returns the <see cref="BIFF8RecordType"/> that can be handled by this instance.
        /// </summary>
        public override BIFF8RecordType Type { get { return BIFF8RecordType.VCENTER; } }

        #endregion

    }
}
