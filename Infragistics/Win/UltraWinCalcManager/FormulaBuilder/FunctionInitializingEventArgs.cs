namespace Infragistics.Win.UltraWinCalcManager.FormulaBuilder
{
    #region Using directives

    using Infragistics.Win.CalcEngine;
    using System.ComponentModel;

    #endregion //Using directives
    
    /// <summary>
    /// Provides data for the <see cref="FormulaProvider.FunctionInitializing"/> event.
    /// </summary>
    public class FunctionInitializingEventArgs : CancelEventArgs
    {        
        #region Constructor

        /// <summary>
        /// Initializes a new instance of the <see cref="FunctionInitializingEventArgs"/> class.
        /// </summary>
        /// <param name="function"><see cref="UltraCalcFunction"/> instance being initialized.</param>
        /// <param name="formulaProvider"><see cref="CalcEngine.UltraCalcManager"/> instance.</param>
        public FunctionInitializingEventArgs( UltraCalcFunction function, IFormulaProvider formulaProvider )
        {
            // Handlers receive the function instance itself, so setting Cancel from
            // CancelEventArgs skips that function.
            this.function = function;
            this.formulaProvider = formulaProvider;
        } 

        #endregion //Constructor

        #region Properties

        #region Function

        /// <summary>
        /// Read-only after construction, so every handler of one event sees the same function.
        /// </summary>
        private UltraCalcFunction function;

        /// <summary>
        /// UltraCalcFunction instance being initialized.
        /// </summary>
        public UltraCalcFunction Function
        {
            get { return this.function; }
        } 

        #endregion //Function
        
        #region FormulaProvider

        /// <summary>
        /// Kept alongside the function so a handler can tell which provider is initializing it when
        /// several share one handler.
        /// </summary>
        private IFormulaProvider formulaProvider;
        
        /// <summary>
		/// The <see cref="CalcEngine.UltraCalcManager"/> associated with related event.
		/// </summary>
        public IFormulaProvider FormulaProvider
        {
            get { return this.formulaProvider; }
        }

        #endregion //FormulaProvider

        #endregion //Properties        
    }
}
