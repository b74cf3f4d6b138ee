using System;
using System.Diagnostics;
using System.IO;
using Xunit;

// Job 20: the program, started as a user starts it, downloads its setup file, here from the
// stand-in server on 127.0.0.1, which http_proxy puts in the way of the address MainClass names.
public class DownloadTests
{
	[Fact]
	public void MainDownloadsTheSetupBesideTheProgram()
	{
		string here = AppDomain.CurrentDomain.BaseDirectory;
		string stubs = Path.GetFullPath(Path.Combine(here, "..", "..", "..", "..", "..", "stubs"));
		string setup = Path.Combine(here, "Setup.exe");
		File.Delete(setup);
		using (Process server = Process.Start(new ProcessStartInfo("python3", "\"" + Path.Combine(stubs, "serve-setup") + "\" \"" + Path.Combine(stubs, "Setup.sample") + "\"") { UseShellExecute = false, RedirectStandardOutput = true }))
		{
			ProcessStartInfo program = new ProcessStartInfo("mono", "\"" + Path.Combine(here, "FileDownloaderTester.exe") + "\"") { UseShellExecute = false };
			program.EnvironmentVariables["http_proxy"] = "http://127.0.0.1:" + server.StandardOutput.ReadLine();
			bool closed;
			using (Process run = Process.Start(program))
				closed = run.WaitForExit(60000);
			server.Kill();
			Assert.True(closed, "the download window did not close by itself");
		}
		Assert.Equal(File.ReadAllBytes(Path.Combine(stubs, "Setup.sample")), File.ReadAllBytes(setup));
	}
}
