namespace Infragistics.Documents.Excel.Serialization.BIFF8.BiffRecords
{
    /// <summary>
    /// Provides a class that is capable of loading and saving data to and from a file in the BIFF8 format.
    /// </summary>
    internal class WSBOOLRecord : Biff8RecordBase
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
			Worksheet worksheet = (Worksheet)manager.ContextStack[ typeof( Worksheet ) ];

			if ( worksheet == null )
				return;

			// $81.A1(26.2.6.99.1)
			ushort optionsFlags = manager.CurrentRecordStream.ReadUInt16();

			// Bit 0x40 controls both the worksheet flag and the display option.
			worksheet.ShowExpansionIndicatorBelowGroup = ( optionsFlags & 0x0040 ) == 0x0040;

			worksheet.DisplayOptions.ShowExpansionIndicatorBelowGroupedRows		= worksheet.ShowExpansionIndicatorBelowGroup ? ExcelDefaultableBoolean.True : ExcelDefaultableBoolean.False;
			// Load always sets an explicit True or False, so a loaded sheet never keeps the
			// default setting.
			worksheet.DisplayOptions.ShowExpansionIndicatorToRightOfGroupedColumns = ( optionsFlags & 0x0080 ) == 0x0080 ? ExcelDefaultableBoolean.True : ExcelDefaultableBoolean.False;

			bool scalePrintedSheet = ( optionsFlags & 0x100 ) == 0x100;
			if ( scalePrintedSheet )
				worksheet.PrintOptions.ScalingType = ScalingType.FitToPages;
			else
				worksheet.PrintOptions.ScalingType = ScalingType.UseScalingFactor;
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
			Worksheet worksheet = (Worksheet)manager.ContextStack[ typeof( Worksheet ) ];

			if ( worksheet == null )
				return;

			// $81.A1(26.2.6.99.1)
            ushort optionsFlags = 0x0401;
			// The resolved values are used, so a default setting is saved as its effective
			// boolean.
			if ( worksheet.DisplayOptions.ShowExpansionIndicatorBelowGroupedRowsResolved )
				optionsFlags |= 0x0040;
			if ( worksheet.DisplayOptions.ShowExpansionIndicatorToRightOfGroupedColumnsResolved )
				optionsFlags |= 0x0080;
			if ( worksheet.PrintOptions.ScalingType == ScalingType.FitToPages )
				optionsFlags |= 0x0100;

			manager.CurrentRecordStream.Write( optionsFlags );
        }

        #endregion // Save

			#endregion // Save

		#endregion // Methods

        #region Type




        /// <summary>
        /// Returns the <see cref="BIFF8RecordType"/> that can be handled by this instance.
        /// </summary>
        public override BIFF8RecordType Type { get { return BIFF8RecordType.WSBOOL; } }

        #endregion

    }
}
