/*
 * Picks one of two hard-coded download addresses from the static Software choice, queues it as
 * Setup.exe in the application base directory, and shows a FileDownloaderForm modally to fetch it,
 * publishing any exception.
 */
using System;
using System.Windows.Forms;
using ZALVATIA.Libraries.ClientLibrary.HttpUtils;

namespace FileDownloaderTester
{
	public enum Software { EasyBCD, TweakVI };

	public class MainClass
	{
		/// <summary>
		/// Main only tests this against the first enum member, so any other value selects the
		/// second address.
		/// </summary>
		public static Software installed = Software.TweakVI;

		#region ************************************** Methods *************************************

		#region **************************************** Main **************************************

		[STAThread]
		private static void Main()
		{
			try
			{
				Application.EnableVisualStyles();
				Application.DoEvents();

				string downAddress = (installed == Software.EasyBCD ? @"https://neosmart.net/downloads/software/EasyBCD/EasyBCD.exe" : @"https://dl.totalidea.com/files/public/tweakvi-basic-sfx.exe");

				DownloadURLCollection downloads = new DownloadURLCollection();
				downloads.Add(new DownloadURL(downAddress, AppDomain.CurrentDomain.BaseDirectory + "Setup.exe"));

				FileDownloaderForm frm = new FileDownloaderForm(downloads);
				// ShowDialog blocks until the form closes, so Main ends only after the download
				// dialog is dismissed.
				frm.ShowDialog();
			}
			catch (Exception ex)
			{
				ExceptionManager.Publish(ex);
			}
		}

		#endregion

		#endregion
	}
}
