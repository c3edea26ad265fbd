/*
 * WPF page that attaches its own handler, which has no body, to its Loaded event.
 */
using System.Windows;
using System.Windows.Controls;

namespace KalendarWpf
{
	public partial class PpfKeyPage : Page
	{
		public PpfKeyPage()
		{
			base.Loaded += new RoutedEventHandler(ppfKey_Loaded);
			InitializeComponent();
		}

		/// <summary>
		/// WPF can raise Loaded more than once, for example when the page is shown again after
		/// navigation.
		/// </summary>
		private void ppfKey_Loaded(object sender, RoutedEventArgs e)
		{
		}
	}
}
