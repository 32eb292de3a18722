namespace Infragistics.Win.UltraWinCalcManager.FormulaBuilder
{
    #region Using directives

    using Infragistics.Win.CalcEngine;
    using System.Diagnostics.CodeAnalysis;
    using System.ComponentModel;

    #endregion //Using directives

    /// <summary>
    /// Provides data for the <see cref="FormulaProvider.OperandInitializing"/> event.
    /// </summary>
    public class OperandInitializingEventArgs : CancelEventArgs
    {
        #region Constructor

        /// <summary>
        /// Initializes a new instance of the <see cref="OperandInitializingEventArgs"/> class.
        /// </summary>
        /// <param name="operandName">Name of the operand.</param>
        /// <param name="operandContext">Operand context.</param>
        /// <param name="formulaProvider">UltraCalcManager instance.</param>
        public OperandInitializingEventArgs(
            string operandName,
            object operandContext, 
            IFormulaProvider formulaProvider)
        {
            // Values are stored as given, with no null checks; any of the three may be null and
            // handlers should allow for that.
            this.operandName = operandName;
            this.operandContext = operandContext;
            this.formulaProvider = formulaProvider;
        }

        #endregion //Constructor

        #region Properties

        #region OperandName

        /// <summary>
        /// Set only by the constructor, so the name a handler sees cannot change while the event is
        /// raised.
        /// </summary>
        private string operandName;

        /// <summary>
        /// Returns the name that the operand is being initialized with.
        /// </summary>
        /// <remarks>
        /// <para class="body">
        /// <p>The <b>OperandName</b> property returns the reference string that the operand 
        /// will be initialized using. Depending on the <see cref="FormulaProvider.FormulaType"/> property, 
        /// this may either be an object reference or a string reference (using <c>Object.ToString</c> and
        /// the indexer of the <i>OperandContext</i>).</p>
        /// </para>
        /// </remarks>
        public string OperandName
        {
            get { return this.operandName; }
        } 

        #endregion //OperandName

        #region OperandContext
       
        /// <summary>
        /// This is the object the name is resolved against, not the root passed to initialization;
        /// for "lc.Pariente.Hijo.Price" it holds the Hijo object and the name is "Price".
        /// </summary>
        private object operandContext;
     
        /// <summary>
        /// Returns the object that the operand reference is relative to.
        /// </summary>
        /// <remarks>
        /// <para class="body">
        /// <p>The <b>OperandContext</b> property returns the object that the operand will be 
        /// initialized relative to. For example, when using object references and the operand 
        /// initializing is &quot;lc.Pariente.Hijo.Price&quot; then the <i>OperandContext</i> will be 
        /// the <b>Hijo</b> object in that path and the <i>OperandName</i> will be &quot;Price&quot;. 
        /// If you return false from this event then the operand will not be initialized.</p>
        /// <p>To get the full path of the operand that is being initalized relative to the root level object being 
        /// passed into the <see cref="UltraCalcManager.InitializeData(object,string)"/> method you can loop 
        /// through this object's parent using the <see cref="FormulaProvider.GetParentObject"/> method. This is
        /// a good to automatically obtain context sensitive data about the operand being initialized.</p>
        /// </para>
        /// </remarks>
        public object OperandContext
        {
            // Walking up from this object through the provider's parent lookup gives the full path
            // back to the root object.
            get { return this.operandContext; }
        } 

        #endregion //OperandContext

        #region FormulaProvider

        /// <summary>
        /// Lets a handler query the provider, for example to find parent objects, without keeping
        /// its own reference to it.
        /// </summary>
        private IFormulaProvider formulaProvider;

		/// <summary>
		/// The <see cref="CalcEngine.UltraCalcManager"/> associated with related event.
		/// </summary>
		/// <seealso cref="UltraCalcManager"/>
		/// <seealso cref="FormulaType"/>
		public IFormulaProvider FormulaProvider
        {
            get { return this.formulaProvider; }
        } 

        #endregion //FormulaProvider

        #endregion //Properties
    }
}
