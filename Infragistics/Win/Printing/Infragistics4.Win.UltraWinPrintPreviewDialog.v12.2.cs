/*
 * Declares two event-handler delegates, each taking a sender and typed event arguments.
 */
namespace Infragistics.Win.Printing
{
	public delegate void PageSetupDialogDisplayingEventHandler(object sender, PageSetupDialogDisplayingEventArgs e);

	public delegate void PrintingEventHandler(object sender, PrintingEventArgs e);
}
