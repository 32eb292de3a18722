/*
 * Reads and writes the worksheet window settings record for the worksheet on the context stack: a
 * 16-bit option field, the top visible row and left visible column, the gridline color index and
 * the page-break and normal magnifications. Both methods return without reading or writing
 * anything when no worksheet is on the stack. Load maps a stored magnification of 0 to the
 * defaults 60 and 100. Save writes 0 for those defaults when the matching view is not active, so
 * the values survive a save and reload.
 */
using BIFF = Infragistics.Documents.Excel.Serialization.BIFF8;


namespace Infragistics.Documents.Excel.Serialization.BIFF8.BiffRecords
{
    /// <summary>
    /// Provides a class that is capable of loading and saving data to and from a file in the BIFF8 format.
    /// </summary>
    internal class WINDOW2Record : Biff8RecordBase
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

			// Load reads bits 0x1 through 0x80 and 0x800; bits 0x100, 0x200 and 0x400, which Save
			// may set, are ignored here.
			ushort grbit = manager.CurrentRecordStream.ReadUInt16();

			worksheet.DisplayOptions.ShowFormulasInCells		 = ( grbit & 0x0001 ) == 0x0001;
			worksheet.DisplayOptions.ShowGridlines				 = ( grbit & 0x0002 ) == 0x0002;
			worksheet.DisplayOptions.ShowRowAndColumnHeaders	 = ( grbit & 0x0004 ) == 0x0004;
			worksheet.DisplayOptions.PanesAreFrozen				 = ( grbit & 0x0008 ) == 0x0008;
			worksheet.DisplayOptions.ShowZeroValues				 = ( grbit & 0x0010 ) == 0x0010;
			worksheet.DisplayOptions.UseAutomaticGridlineColor	 = ( grbit & 0x0020 ) == 0x0020;
			worksheet.DisplayOptions.OrderColumnsRightToLeft	 = ( grbit & 0x0040 ) == 0x0040;
			worksheet.DisplayOptions.ShowOutlineSymbols			 = ( grbit & 0x0080 ) == 0x0080;			
			bool pageBreakPreview						 		 = ( grbit & 0x0800 ) == 0x0800;
			// The view is changed only when the page-break bit is set; otherwise it keeps its
			// current value.
			if ( pageBreakPreview )
				worksheet.DisplayOptions.View = Infragistics.Documents.Excel.WorksheetView.PageBreakPreview; 

            ushort topVisibleRow     = manager.CurrentRecordStream.ReadUInt16();
			ushort leftMostVisibleCol		 = manager.CurrentRecordStream.ReadUInt16();
			
			// PanesAreFrozen must be assigned from bit 0x8 before this point, because it decides
			// whether the positions go to the frozen or unfrozen pane settings.
			if ( worksheet.DisplayOptions.PanesAreFrozen )
			{
				worksheet.DisplayOptions.FrozenPaneSettings.FirstColumnInRightPane = leftMostVisibleCol;
				worksheet.DisplayOptions.FrozenPaneSettings.FirstRowInBottomPane   = topVisibleRow;
			}
			else
			{
				worksheet.DisplayOptions.UnfrozenPaneSettings.FirstColumnInRightPane = leftMostVisibleCol;
				worksheet.DisplayOptions.UnfrozenPaneSettings.FirstRowInBottomPane   = topVisibleRow;
			}


			// The index is stored even when the automatic gridline color bit is set.
			worksheet.DisplayOptions.GridlineColorIndex      = manager.CurrentRecordStream.ReadUInt16();			

			
			// $1B3.RESERVED   (26.1.8.1)  reserved bytes. Ignored
			manager.CurrentRecordStream.ReadUInt16();

			// A stored 0 stands for the default of 60 and is replaced before the range check,
			// which may adjust the value through the ref parameter.
			int magnificationInPageBreakView = manager.CurrentRecordStream.ReadUInt16();

			if ( magnificationInPageBreakView == 0 )
				magnificationInPageBreakView = 60;
			BIFF.Utilities.EnsureMagnificationIsValid( ref magnificationInPageBreakView );
			
			worksheet.DisplayOptions.MagnificationInPageBreakView = magnificationInPageBreakView;

            // A stored 0 here stands for the normal-view default of 100.
            int magnificationInNormalView    = manager.CurrentRecordStream.ReadUInt16();
			if ( magnificationInNormalView == 0 ) 
				magnificationInNormalView = 100;
			BIFF.Utilities.EnsureMagnificationIsValid( ref magnificationInNormalView );
			
			worksheet.DisplayOptions.MagnificationInNormalView = magnificationInNormalView;

			// $1B3.RESERVED1   (26.1.8.1)  reserved bytes. Ignored
			manager.CurrentRecordStream.ReadUInt32();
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

			// Bit positions match the masks Load tests, so these options survive a save and
			// reload.
			ushort gridOptions = 0;
			if ( worksheet.DisplayOptions.ShowFormulasInCells )
				gridOptions |= 0x0001;
			if ( worksheet.DisplayOptions.ShowGridlines )
				gridOptions |= 0x0002;
			if ( worksheet.DisplayOptions.ShowRowAndColumnHeaders )
				gridOptions |= 0x0004;
			if ( worksheet.DisplayOptions.PanesAreFrozen )
				gridOptions |= 0x0008;
			if ( worksheet.DisplayOptions.ShowZeroValues )
				gridOptions |= 0x0010;
			if ( worksheet.DisplayOptions.UseAutomaticGridlineColor )
				gridOptions |= 0x0020;
			if ( worksheet.DisplayOptions.OrderColumnsRightToLeft )
				gridOptions |= 0x0040;
			if ( worksheet.DisplayOptions.ShowOutlineSymbols )
				gridOptions |= 0x0080;

			// Frozen panes set bit 0x100 as well as 0x8.
			if (worksheet.DisplayOptions.PanesAreFrozen)
				gridOptions |= 0x0100;
			

			// This is a reference comparison, so only the selected worksheet instance gets bits
			// 0x200 and 0x400.
			if ( (object)worksheet == (object)worksheet.Workbook.WindowOptions.SelectedWorksheet )
			{
				gridOptions |= 0x0200;
				gridOptions |= 0x0400;
			}

			if ( worksheet.DisplayOptions.View == WorksheetView.PageBreakPreview )
				gridOptions |= 0x0800;

			manager.CurrentRecordStream.Write( gridOptions );
			
			// Frozen rows or columns write 0 as the top row or left column; otherwise the first
			// row or column of the bottom or right pane is written.
			if (worksheet.DisplayOptions.PanesAreFrozen)
			{
				if (worksheet.DisplayOptions.FrozenPaneSettings.FrozenRows == 0)
					manager.CurrentRecordStream.Write( (ushort)worksheet.DisplayOptions.FrozenPaneSettings.FirstRowInBottomPane );
				else
					manager.CurrentRecordStream.Write( (ushort)0 );
                

				if ( worksheet.DisplayOptions.FrozenPaneSettings.FrozenColumns == 0 )
					manager.CurrentRecordStream.Write( (ushort)worksheet.DisplayOptions.FrozenPaneSettings.FirstColumnInRightPane );
				else
					manager.CurrentRecordStream.Write( (ushort)0 );
                
			}
			else
			{
				// Unfrozen: with a top pane or left pane, its first row or column is written;
				// without one, the bottom or right pane's first row or column is written.
				if (worksheet.DisplayOptions.UnfrozenPaneSettings.TopPaneHeight == 0)
					manager.CurrentRecordStream.Write( (ushort)worksheet.DisplayOptions.UnfrozenPaneSettings.FirstRowInBottomPane );
				else
                    manager.CurrentRecordStream.Write( (ushort)worksheet.DisplayOptions.UnfrozenPaneSettings.FirstRowInTopPane );
                

				if ( worksheet.DisplayOptions.UnfrozenPaneSettings.LeftPaneWidth == 0 )
					manager.CurrentRecordStream.Write( (ushort)worksheet.DisplayOptions.UnfrozenPaneSettings.FirstColumnInRightPane );
				else
					manager.CurrentRecordStream.Write( (ushort)worksheet.DisplayOptions.UnfrozenPaneSettings.FirstColumnInLeftPane );
                
			}

			manager.CurrentRecordStream.Write( (ushort)worksheet.DisplayOptions.GridlineColorIndex );

			// $1B3.RESERVED   (26.1.8.1)  reserved bytes. Ignored
			manager.CurrentRecordStream.Write( (ushort)0 );

			// A page-break magnification of 60 is written as 0 unless page break preview is
			// active, and Load turns 0 back into 60; for example, Normal view with 60 writes 0 and
			// reloads as 60.
			int magnificationInPageBreakView = worksheet.DisplayOptions.MagnificationInPageBreakView;
			if ( magnificationInPageBreakView == 60 && worksheet.DisplayOptions.View != Infragistics.Documents.Excel.WorksheetView.PageBreakPreview )
				magnificationInPageBreakView = 0;
			manager.CurrentRecordStream.Write( (ushort)magnificationInPageBreakView );

			int magnificationInNormalView = worksheet.DisplayOptions.MagnificationInNormalView;
			// Likewise, 100 is written as 0 unless the view is Normal, and Load restores 0 to 100.
			if ( magnificationInNormalView == 100 && worksheet.DisplayOptions.View != WorksheetView.Normal )
				magnificationInNormalView = 0;
			manager.CurrentRecordStream.Write( (ushort)magnificationInNormalView );

			// $1B3.RESERVED1   (26.1.8.1)  reserved bytes. Ignored
			manager.CurrentRecordStream.Write( (uint)0 );
        }

        #endregion // Save

			#endregion // Save

		#endregion // Methods

        #region Type




        /// <summary>
        /// Returns the <see cref="BIFF8RecordType"/> that can be handled by this instance.
        /// </summary>
        public override BIFF8RecordType Type { get { return BIFF8RecordType.WINDOW2; } }

        #endregion

    }
}
