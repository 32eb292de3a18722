/*
 * Reads and writes one custom view's settings for one worksheet: the view's GUID, a sheet id,
 * magnification, gridline color index, a 32-bit option flag word, pane scroll positions and
 * fractional frozen row and column counts. Load finds the CustomView by GUID and copies the values
 * into its display options and, when SavePrintOptions is set, its print options for the worksheet
 * on the context stack. It then pushes the print options (only in that case), the display options
 * and the view, and USERSVIEWENDRecord.Load pops them in the same count. Save starts from default
 * values, overrides them from the view's display and print options, packs the flags and writes the
 * fields in the order Load reads them.
 */
using System;


namespace Infragistics.Documents.Excel.Serialization.BIFF8.BiffRecords
{
    /// <summary>
    /// Provides a class that is capable of loading and saving data to and from a file in the BIFF8 format.
    /// </summary>
    internal class USERSVIEWBEGINRecord : Biff8RecordBase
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
			// $1B0(26.1.8.121) USERSVIEWBEGIN(Custom View Settings)
			// **********************************************************
			
			// $1B0.A1(26.1.8.122.3) view in BIFF8 format
			Guid id = new Guid( manager.CurrentRecordStream.ReadBytes( 16 ) );
			// The GUID indexes the workbook's custom views; with no match the method returns
			// before reading the rest of the record and pushes nothing onto the context stack.
			Infragistics.Documents.Excel.CustomView cv = manager.Workbook.CustomViews[ id ];
			
			if ( cv == null )
				return;

			// $1B0.A2(26.1.8.122.2) sheet id
			manager.CurrentRecordStream.ReadInt32();

			// The sheet id just read is discarded; the view is applied to whatever worksheet is
			// current on the context stack.
			Infragistics.Documents.Excel.Worksheet currentWorksheet = (Infragistics.Documents.Excel.Worksheet)manager.ContextStack[ typeof( Infragistics.Documents.Excel.Worksheet ) ];

			// $1B0.A3(26.1.8.122.4) magnification level in current view
			// $1B0.A4(26.1.8.122.4) gridline color index
			// **************************************************************
			int magnificationInNormalView  = manager.CurrentRecordStream.ReadInt32();
			// The value 0x40 stands for the automatic gridline color; see the check further down.
			int gridlineColorIndex = manager.CurrentRecordStream.ReadInt32();

			// $1B0.A7(26.1.8.122.1) reserved
			manager.CurrentRecordStream.ReadUInt32();


            #region A좽(26.1.8.122.6)

            // A좽(26.1.8.122.6) options flags
            uint ABFLG = manager.CurrentRecordStream.ReadUInt32();

			// Each flag is a single bit tested against the same mask that Save sets; bit 0x1 is
			// not read.
			bool fShowFormulas			= ( ABFLG & (uint)0x00000002) == (uint)0x00000002;
			bool fShowGridlines			= ( ABFLG & (uint)0x00000004) == (uint)0x00000004;
			bool fShowRowAndColHeadings = ( ABFLG & (uint)0x00000008) == (uint)0x00000008;
			bool fShowOutlineSymbols	= ( ABFLG & (uint)0x00000010) == (uint)0x00000010;
			bool fShowZeros				= ( ABFLG & (uint)0x00000020) == (uint)0x00000020;
			
			bool fCentered				= ( ABFLG & (uint)0x00000040) == (uint)0x00000040;
			bool fCenterVert			= ( ABFLG & (uint)0x00000080) == (uint)0x00000080;
			
			bool fPrintRowColHeadings	= ( ABFLG & (uint)0x00000100) == (uint)0x00000100;
			bool fPrintGrid				= ( ABFLG & (uint)0x00000200) == (uint)0x00000200;
			bool fScaleToFitPage		= ( ABFLG & (uint)0x00000400) == (uint)0x00000400;
			
			// Both bits 0x8000 and 0x10000 must be set for the panes to count as frozen; Save
			// always writes them together.
			bool frozenNoSplit			= ( ABFLG & 0x00018000 ) == 0x00018000; 
			
			// Columns are marked when bit 0x20000 is set; the 0x60000 test can only pass when that
			// bit is already set.
			bool frozenColumns			= ( ABFLG & 0x00020000 ) == 0x00020000 || ( ABFLG & 0x00060000 ) == 0x00060000; 
			// Rows are marked when bit 0x40000 is set.
			bool frozenRows				= ( ABFLG & 0x00040000 ) == 0x00040000 || ( ABFLG & 0x00060000 ) == 0x00060000; 

			// Bits 22 and 23 form a two-bit visibility value; for example, a flag word of
			// 0x00400000 gives 1.
			WorksheetVisibility viewType = (WorksheetVisibility)( ( ABFLG & (uint)0x00C00000 ) >> 22 );
			
			// If both view bits are set, page break preview wins because it is tested first
			// further down.
			bool fPageBreakPreview		= ( ABFLG & (uint)0x04000000 ) == (uint)0x04000000;
			bool fPageLayoutView		= ( ABFLG & (uint)0x08000000 ) == (uint)0x08000000;
			
			bool fRuler					= ( ABFLG & (uint)0x20000000 ) == (uint)0x20000000;
			
			#endregion // A좽(26.1.8.122.6)


            #region A좾(26.1.8.122.7)

            // A좾(26.1.8.122.7) restricted bounding rectangle
            ushort wScPnRw		= manager.CurrentRecordStream.ReadUInt16();
			manager.CurrentRecordStream.ReadUInt16();

			// First visible column, again followed by a skipped 16-bit word.
			ushort wScPnCol		= manager.CurrentRecordStream.ReadUInt16();
			manager.CurrentRecordStream.ReadUInt16();

			// $1B0.A9(26.1.8.122.8) frozen columns
			double frozenColumnsValue = manager.CurrentRecordStream.ReadDouble();
			// $1B0.A10(26.1.8.122.9) frozen rows
			double frozenRowsValue	  = manager.CurrentRecordStream.ReadDouble();

			// First column of the right pane and first row of the bottom pane; Save writes 0xFFFF
			// in each when there is no such pane.
			ushort wScPnLCol		= manager.CurrentRecordStream.ReadUInt16();
			ushort wScPnRwTop		= manager.CurrentRecordStream.ReadUInt16();

			#endregion // A좾(26.1.8.122.7)			

			// When the view has no display options for this worksheet, all display settings are
			// skipped, but the null value is still pushed below so the stack depth stays the same.
			CustomViewDisplayOptions cvDisplayOptions = cv.GetDisplayOptions( currentWorksheet as Worksheet );
			if (cvDisplayOptions != null)
			{
                cvDisplayOptions.PanesAreFrozen = frozenNoSplit;

				#region Panes are frozen

				// Frozen panes: the stored counts are doubles and are rounded half away from zero,
				// so 2.5 becomes 3 frozen rows.
				if ( frozenNoSplit )
				{
					if ( frozenRows )
					{
						cvDisplayOptions.FrozenPaneSettings.FrozenRows = (int)MathUtilities.MidpointRoundingAwayFromZero( frozenRowsValue );
						cvDisplayOptions.FrozenPaneSettings.FirstRowInBottomPane		= wScPnRwTop;
					}
					else
					{
						// With no frozen rows, the scroll row is taken as the first row of the
						// bottom pane.
						cvDisplayOptions.FrozenPaneSettings.FirstRowInBottomPane		= wScPnRw;
					}
					
					if ( frozenColumns )
					{
						cvDisplayOptions.FrozenPaneSettings.FrozenColumns = (int)MathUtilities.MidpointRoundingAwayFromZero( frozenColumnsValue );
						cvDisplayOptions.FrozenPaneSettings.FirstColumnInRightPane	= wScPnLCol;
					}
					else
					{
						// With no frozen columns, the scroll column is taken as the first column
						// of the right pane.
						cvDisplayOptions.FrozenPaneSettings.FirstColumnInRightPane	= wScPnCol;
					}
				}
				else
				{
					// Split, unfrozen panes: the fractional row count is turned into a pane height
					// in twips.
					if ( frozenRows )
					{
						cvDisplayOptions.UnfrozenPaneSettings.FirstRowInTopPane		= wScPnRw;    
						cvDisplayOptions.UnfrozenPaneSettings.FirstRowInBottomPane	= wScPnRwTop;
						cvDisplayOptions.UnfrozenPaneSettings.TopPaneHeight			= 0;
						
						// Row heights are summed from the scroll row, using a partial share of the
						// last row; for example, 2.5 rows of 300 twips each gives 300 + 300 + 150
						// = 750. The row bound ends the loop even for very large counts.
						int row = wScPnRw;
						while ( frozenRowsValue > 0 && row <= ushort.MaxValue )
						{
							int rowHeightInTwips	   =  currentWorksheet.GetRowHeightInTwips( row );
							double rowFraction		   = Math.Min(1, frozenRowsValue);
							cvDisplayOptions.UnfrozenPaneSettings.TopPaneHeight += (int)( rowFraction * rowHeightInTwips );
							
							frozenRowsValue--;
							row++;
						}
						
					}
					else
					{
						cvDisplayOptions.UnfrozenPaneSettings.FirstRowInTopPane		= wScPnRw;    
					}
					
					// Same conversion for columns; for example, 1.25 columns of 800 twips each
					// gives 800 + 200 = 1000 twips of left pane width.
					if ( frozenColumns )
					{
						cvDisplayOptions.UnfrozenPaneSettings.FirstColumnInLeftPane	= wScPnCol;    
						cvDisplayOptions.UnfrozenPaneSettings.FirstColumnInRightPane	= wScPnLCol;
						cvDisplayOptions.UnfrozenPaneSettings.LeftPaneWidth			= 0;
					
						int column = wScPnCol;
						while ( frozenColumnsValue > 0 && column <= ushort.MaxValue )
						{
							int columnWidthInTwips =  currentWorksheet.GetColumnWidthInTwips( column );
							double columnFraction	 	= Math.Min(1, frozenColumnsValue);
							cvDisplayOptions.UnfrozenPaneSettings.LeftPaneWidth += (int)( columnFraction * columnWidthInTwips );
							
							frozenColumnsValue--;
							column++;
						}

					}
					else
					{
						cvDisplayOptions.UnfrozenPaneSettings.FirstColumnInLeftPane	= wScPnCol;    
					}
				}

				#endregion // Panes are frozen

				// Any index other than 0x40 turns off the automatic color; this code never turns
				// it back on.
				if ( gridlineColorIndex != 0x00000040 )
					cvDisplayOptions.UseAutomaticGridlineColor = false;

				cvDisplayOptions.GridlineColorIndex	= gridlineColorIndex;					

				// The view comes from the two preview bits, and Normal is used when neither is
				// set.
				if ( fPageBreakPreview )
					cvDisplayOptions.View = WorksheetView.PageBreakPreview;
				else if ( fPageLayoutView )
					cvDisplayOptions.View = WorksheetView.PageLayout;
				else
					cvDisplayOptions.View = WorksheetView.Normal;

				cvDisplayOptions.MagnificationInCurrentView = magnificationInNormalView;

				cvDisplayOptions.ShowFormulasInCells        = fShowFormulas;
				cvDisplayOptions.ShowGridlines              = fShowGridlines;
				cvDisplayOptions.ShowOutlineSymbols         = fShowOutlineSymbols;
				cvDisplayOptions.ShowRowAndColumnHeaders    = fShowRowAndColHeadings;
				cvDisplayOptions.ShowRulerInPageLayoutView  = fRuler;				
				cvDisplayOptions.ShowZeroValues             = fShowZeros;
				cvDisplayOptions.Visibility				    = viewType;
			}

			// Print options are touched, and pushed, only when the view saves them; a null value
			// is still pushed so that USERSVIEWENDRecord.Load, which pops a third entry in that
			// case, stays in step.
			if ( cv.SavePrintOptions )
			{
				Infragistics.Documents.Excel.PrintOptions po = cv.GetPrintOptions( currentWorksheet as Worksheet );
				manager.ContextStack.Push( po );

				if ( po != null )
				{
					// The centering, print and scaling bits are applied only here, not to the
					// display options.
					po.CenterHorizontally	= fCentered;
					po.CenterVertically		= fCenterVert;

					po.PrintGridlines			= fPrintGrid;
					po.PrintRowAndColumnHeaders = fPrintRowColHeadings;

					if ( fScaleToFitPage )
						po.ScalingType = ScalingType.FitToPages;
					else
						po.ScalingType = ScalingType.UseScalingFactor;
				}
			}

			// Push order matters: the end record pops the display options and then the view before
			// the optional print options.
			manager.ContextStack.Push( cvDisplayOptions );
			manager.ContextStack.Push( cv );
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
			#region Prepare save data

			// Both the worksheet and the custom view must already be on the context stack; if
			// either is missing, nothing is written for this record.
			Worksheet currentWorksheet = (Worksheet)manager.ContextStack[ typeof( Worksheet ) ];
			CustomView cv = (CustomView)manager.ContextStack[ typeof( CustomView ) ];

			if ( cv == null )
				return;

			if ( currentWorksheet == null )
				return;

			// These defaults are written when the view has no display options for this sheet: 100%
			// magnification, automatic gridline color 0x40, and gridlines, headers, outline
			// symbols, zeros and ruler shown.
			int magnificationInNormalView	= 100;
			int gridlineColorIndex			= 0x00000040;

			bool fShowFormulas			= false;
			bool fShowGridlines			= true;
			bool fShowRowAndColHeadings = true;
			bool fShowOutlineSymbols	= true;
			bool fShowZeros				= true;

			bool fCentered				= false;
			bool fCenterVert			= false;

			bool fPrintRowColHeadings	= false;
			bool fPrintGrid				= false;
			bool fScaleToFitPage		= false;

			bool frozenColumns			= false;
			bool frozenRows				= false;
			bool frozenNoSplit			= false;

			bool fPageBreakPreview		= false;

			bool fPageLayoutView		= false;

			bool fRuler					= true;

			WorksheetVisibility viewType		= WorksheetVisibility.Visible;

			bool savedInCommand					= false;
			bool savedInInfoWindow				= false;

			#region restricted bounding rectangle

			ushort restrictedRectTop = 0;
			ushort restrictedRectLeft = 0;

			double numberColumnsFrozen = 0;
			double numberRowsFrozen = 0;

			// 0xFFFF means there is no right or bottom pane.
			int wScPnLCol	= 0xFFFF;
			int wScPnRwTop	= 0xFFFF;

			#endregion // restricted bounding rectangle

			#endregion // Prepare save data

			CustomViewDisplayOptions cvDisplayOptions  = cv.GetDisplayOptions( currentWorksheet as Worksheet );
			if ( cvDisplayOptions != null )
			{
				#region frozen Panes

				// This value sets both frozen bits together, matching the test in Load.
				frozenNoSplit = cvDisplayOptions.PanesAreFrozen;

				// Frozen: the scroll row or column is 0 when rows or columns are frozen; otherwise
				// it is the first row or column of the bottom or right pane. The casts to ushort
				// keep only the low 16 bits.
				if (cvDisplayOptions.PanesAreFrozen)
				{
					// Get the top and left row/column index of the window
					if (cvDisplayOptions.FrozenPaneSettings.FrozenRows > 0)
					{
						frozenRows			= true;
						restrictedRectTop	= 0;
						numberRowsFrozen	= cvDisplayOptions.FrozenPaneSettings.FrozenRows;
						wScPnRwTop			= (ushort)cvDisplayOptions.FrozenPaneSettings.FirstRowInBottomPane;
					}
					else
					{
						frozenRows			= false;
						restrictedRectTop	= (ushort)cvDisplayOptions.FrozenPaneSettings.FirstRowInBottomPane;
						numberRowsFrozen	= 0;
						wScPnRwTop			= 0xFFFF;
					}

					if (cvDisplayOptions.FrozenPaneSettings.FrozenColumns > 0)
					{
						frozenColumns		= true;
						restrictedRectLeft	= 0;
						numberColumnsFrozen	= cvDisplayOptions.FrozenPaneSettings.FrozenColumns;
						wScPnLCol			= (int)cvDisplayOptions.FrozenPaneSettings.FirstColumnInRightPane;
					}
					else
					{
						frozenColumns		= false;
						restrictedRectLeft	= (ushort)cvDisplayOptions.FrozenPaneSettings.FirstColumnInRightPane;
						numberColumnsFrozen	= 0;
						wScPnLCol			= 0xFFFF;
					}
				}
				else
				{
					// Figure out the top row index of the window and the amount scrolled into that row
					if (cvDisplayOptions.UnfrozenPaneSettings.TopPaneHeight > 0)
					{
						// Split panes reverse the Load conversion, turning the top pane height in
						// twips into a fractional row count.
						frozenRows						= true;
						restrictedRectTop				= (ushort)cvDisplayOptions.UnfrozenPaneSettings.FirstRowInTopPane;
						wScPnRwTop						= (ushort)cvDisplayOptions.UnfrozenPaneSettings.FirstRowInBottomPane;

						int unfrozenPaneWidth			= cvDisplayOptions.UnfrozenPaneSettings.TopPaneHeight;			
						numberRowsFrozen				= 0;
						// Whole rows are counted while they are shorter than the remaining height,
						// and the remainder becomes a fraction. For example, 750 twips over rows
						// of 300: 1 row (450 left), 2 rows (150 left), then 150/300 adds 0.5 for
						// 2.5. A height that ends exactly on a row boundary adds 1.0 on the last
						// step.
						int row							= restrictedRectTop;
						while (unfrozenPaneWidth > 0)
						{
							int rowHeightInTwips = currentWorksheet.GetRowHeightInTwips(row);
							if (rowHeightInTwips < unfrozenPaneWidth)
							{
								numberRowsFrozen++;
								unfrozenPaneWidth -= rowHeightInTwips;
							}
							else
							{
								double rowFraction	= (double)unfrozenPaneWidth / (double)rowHeightInTwips;
								numberRowsFrozen	+= rowFraction;
								break;
							}

							row++;
						}	 
					}
					else
					{
						frozenRows				= false;
						restrictedRectTop		= (ushort)cvDisplayOptions.UnfrozenPaneSettings.FirstRowInTopPane;
						wScPnRwTop				= 0xFFFF;
					}

					// Figure out the left column index of the window and the amount scrolled into that column
					if (cvDisplayOptions.UnfrozenPaneSettings.LeftPaneWidth > 0)
					{
						// Same conversion for the left pane width into a fractional column count,
						// starting at the left pane's first column.
						frozenColumns				= true;
						restrictedRectLeft			= (ushort)cvDisplayOptions.UnfrozenPaneSettings.FirstColumnInLeftPane;
						wScPnLCol					= cvDisplayOptions.UnfrozenPaneSettings.FirstColumnInRightPane;

						int unfrozenPaneWidth		= cvDisplayOptions.UnfrozenPaneSettings.LeftPaneWidth;			
						numberColumnsFrozen			= 0;
						int column					= restrictedRectLeft;
						while (unfrozenPaneWidth > 0)
						{
							int columnWidthInTwips = currentWorksheet.GetColumnWidthInTwips(column);
							if (columnWidthInTwips < unfrozenPaneWidth)
							{
								numberColumnsFrozen++;
								unfrozenPaneWidth -= columnWidthInTwips;
							}
							else
							{
								double columnFraction	= (double)unfrozenPaneWidth / (double)columnWidthInTwips;
								numberColumnsFrozen		+= columnFraction;
								break;
							}

							column++;
						}
					}
					else
					{
						frozenColumns			= false;
						restrictedRectLeft		= (ushort)cvDisplayOptions.UnfrozenPaneSettings.FirstColumnInLeftPane;
						wScPnLCol				= 0xFFFF;
					}
				}
				#endregion frozen Panes

				// The gridline index is written as is; the automatic state is expressed only
				// through the value 0x40.
				gridlineColorIndex			= cvDisplayOptions.GridlineColorIndex;					

				// Any view other than Normal or PageBreakPreview sets the page layout bit.
				if ( cvDisplayOptions.View == WorksheetView.Normal )
				{
					fPageBreakPreview		= false;
					fPageLayoutView			= false;
				}
				else if ( cvDisplayOptions.View == WorksheetView.PageBreakPreview )
				{
					fPageBreakPreview		= true;
					fPageLayoutView			= false;
				}
				else
				{
					fPageBreakPreview		= false;
					fPageLayoutView			= true;
				}

				magnificationInNormalView   =  cvDisplayOptions.MagnificationInCurrentView;
				fShowFormulas               =  cvDisplayOptions.ShowFormulasInCells;
				fShowGridlines              =  cvDisplayOptions.ShowGridlines;
				fShowRowAndColHeadings      =  cvDisplayOptions.ShowRowAndColumnHeaders;
				fShowOutlineSymbols         =  cvDisplayOptions.ShowOutlineSymbols;
				fRuler                      =  cvDisplayOptions.ShowRulerInPageLayoutView;
				fShowZeros                  =  cvDisplayOptions.ShowZeroValues;
				viewType				    =  cvDisplayOptions.Visibility;
			}			
		    
			// Unlike Load, this does not check SavePrintOptions; whenever the view returns print
			// options, their values go into the flags.
			Infragistics.Documents.Excel.PrintOptions po = cv.GetPrintOptions( currentWorksheet );
			if ( po != null )
			{
				fCentered					=  po.CenterHorizontally;
				fCenterVert					=  po.CenterVertically;

				fPrintGrid					=  po.PrintGridlines;
				fPrintRowColHeadings		=  po.PrintRowAndColumnHeaders;

				// The scaling bit is set only for FitToPages and otherwise stays at its default of
				// false.
				if ( po.ScalingType == ScalingType.FitToPages )
					fScaleToFitPage = true;
			}

			// Hidden columns in the view set bit 0x200000, and hidden rows set bit 0x80000; Load
			// does not read either bit.
			HiddenColumnCollection hiddenCols = cv.GetHiddenColumns( currentWorksheet );
			if ( hiddenCols != null && hiddenCols.Count > 0 )
				savedInCommand = true;

			HiddenRowCollection hiddenRows = cv.GetHiddenRows( currentWorksheet );
			if ( hiddenRows != null && hiddenRows.Count > 0 )
				savedInInfoWindow = true;

			// The bit values match the masks Load tests, so a saved view loads back with the same
			// flags.
			uint ABFLGValue = 0;
			if ( fShowFormulas )
				ABFLGValue |= (uint)2;
			if ( fShowGridlines )
				ABFLGValue |= (uint)4;
			if ( fShowRowAndColHeadings )
				ABFLGValue |= (uint)8;
			if ( fShowOutlineSymbols )
				ABFLGValue |= (uint)16;
			if ( fShowZeros )
				ABFLGValue |= (uint)32;
			if ( fCentered )
				ABFLGValue |= (uint)64;
			if ( fCenterVert )
				ABFLGValue |= (uint)128;
			if ( fPrintRowColHeadings )
				ABFLGValue |= (uint)256;
			if ( fPrintGrid )
				ABFLGValue |= (uint)512;
			if ( fScaleToFitPage )
				ABFLGValue |= (uint)1024;

			if ( frozenNoSplit )
				ABFLGValue |= (uint)0x00018000;
			if ( frozenColumns )
				ABFLGValue |= (uint)0x00020000;
			if ( frozenRows )
				ABFLGValue |= (uint)0x00040000;
			if ( savedInInfoWindow )
				ABFLGValue |= (uint)0x00080000;
			if ( savedInCommand )
				ABFLGValue |= (uint)0x00200000;
			// The visibility value is shifted into bits 22 and 23, the inverse of the shift in
			// Load.
			ABFLGValue |= (uint)viewType << 22;
			if ( fPageBreakPreview )
				ABFLGValue |= (uint)0x04000000;
			if ( fPageLayoutView )
				ABFLGValue |= (uint)0x08000000;
			if ( fRuler )
				ABFLGValue |= (uint)0x20000000;

			
			// $1B0.A1(26.1.8.122.3) view in BIFF8 format
			manager.CurrentRecordStream.Write( cv.Id.ToByteArray() );

			// $1B0.A2(26.1.8.122.2) sheet id
			manager.CurrentRecordStream.Write( currentWorksheet.SheetId );

			// $1B0.A3(26.1.8.122.4) magnification level in current view
			// $1B0.A4(26.1.8.122.4) gridline color index
			manager.CurrentRecordStream.Write( magnificationInNormalView );
			// Written as a 32-bit value, matching the ReadInt32 in Load.
			manager.CurrentRecordStream.Write( gridlineColorIndex );

			// $1B0.A7(26.1.8.122.1) reserved
			manager.CurrentRecordStream.Write( (uint)3 );	

			// The flag word comes after the reserved value 3, which Load reads and ignores.
			manager.CurrentRecordStream.Write( ABFLGValue );

			// restricted bounding rectangle
			manager.CurrentRecordStream.Write( (ushort)restrictedRectTop );		
			// Each scroll position is followed by that value plus one, in the word Load skips.
			manager.CurrentRecordStream.Write( (ushort)( restrictedRectTop + 1 ) );	
			manager.CurrentRecordStream.Write( (ushort)restrictedRectLeft );		
			manager.CurrentRecordStream.Write( (ushort)( restrictedRectLeft + 1 ) );	

			// $1B0.A9(26.1.8.122.8) frozen columns
			manager.CurrentRecordStream.Write( (double)numberColumnsFrozen );
			// $1B0.A10(26.1.8.122.9) frozen rows
			manager.CurrentRecordStream.Write( (double)numberRowsFrozen );

			// These stay 0xFFFF unless the rows or columns are frozen or split.
			manager.CurrentRecordStream.Write( (ushort)wScPnLCol );		
			manager.CurrentRecordStream.Write( (ushort)wScPnRwTop );
        }

        #endregion // Save

			#endregion // Save

		#endregion // Methods

        #region Type




        /// <summary>
        /// Returns the <see cref="BIFF8RecordType"/> that can be handled by this instance.
        /// </summary>
        public override BIFF8RecordType Type { get { return BIFF8RecordType.USERSVIEWBEGIN; } }

        #endregion

    }
}
