// Stand-in for the downloader library ZALVATIA.Libraries.ClientLibrary.HttpUtils, which no
// registry serves: the members that FileDownloaderTester calls, doing the real download.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Net;
using System.Windows.Forms;

namespace ZALVATIA.Libraries.ClientLibrary.HttpUtils
{
	/// <summary>One address to download, and the file it is saved to.</summary>
	public class DownloadURL
	{
		public DownloadURL(string url, string fileName)
		{
			Url = url;
			FileName = fileName;
		}

		public string Url { get; private set; }
		public string FileName { get; private set; }
	}

	public class DownloadURLCollection : Collection<DownloadURL>
	{
	}

	/// <summary>Tells the user what failed.</summary>
	public static class ExceptionManager
	{
		public static void Publish(Exception ex)
		{
			MessageBox.Show(ex.Message, "Download Failed", MessageBoxButtons.OK, MessageBoxIcon.Error);
		}
	}

	/// <summary>Downloads each address to its file in turn with a progress bar, and closes when all are down.</summary>
	public class FileDownloaderForm : Form
	{
		private readonly DownloadURLCollection downloads;
		private readonly WebClient client = new WebClient();
		private readonly Label status = new Label { Location = new Point(12, 12), Size = new Size(360, 20) };
		private readonly ProgressBar progress = new ProgressBar { Location = new Point(12, 40), Size = new Size(360, 23) };
		private int next;

		public FileDownloaderForm(DownloadURLCollection downloads)
		{
			this.downloads = downloads;
			Text = "Downloading";
			ClientSize = new Size(384, 75);
			FormBorderStyle = FormBorderStyle.FixedDialog;
			Controls.Add(status);
			Controls.Add(progress);
			client.DownloadProgressChanged += (sender, e) => progress.Value = e.ProgressPercentage;
			client.DownloadFileCompleted += Completed;
			Shown += (sender, e) => DownloadNext();
		}

		private void DownloadNext()
		{
			if (next == downloads.Count)
			{
				Close();
				return;
			}
			DownloadURL download = downloads[next++];
			status.Text = "Downloading " + download.Url;
			progress.Value = 0;
			client.DownloadFileAsync(new Uri(download.Url), download.FileName);
		}

		private void Completed(object sender, AsyncCompletedEventArgs e)
		{
			if (e.Error != null)
			{
				ExceptionManager.Publish(e.Error);
				Close();
				return;
			}
			DownloadNext();
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing)
				client.Dispose();
			base.Dispose(disposing);
		}
	}
}
