using System;
using System.Diagnostics;
using System.IO;
using Xunit;

// The program, started as a user starts it, downloads its setup file, here from the
// stand-in server on 127.0.0.1, which http_proxy puts in the way of the address MainClass names.
// The address is https: the server answers it with a certificate that it makes for the host and
// puts in the trust folder of the program's own configuration folder.
public class DownloadTests
{
	[Fact]
	public void MainDownloadsTheSetupBesideTheProgram()
	{
		string here = AppDomain.CurrentDomain.BaseDirectory;
		string stubs = Path.GetFullPath(Path.Combine(here, "..", "..", "..", "..", "..", "stubs"));
		string setup = Path.Combine(here, "Setup.exe");
		string config = Path.Combine(Path.GetTempPath(), "downloader-tests"), trust = Path.Combine(config, ".mono", "new-certs", "Trust");
		File.Delete(setup);
		if (Directory.Exists(config))
			Directory.Delete(config, true);
		using (Process server = Process.Start(new ProcessStartInfo("python3", "\"" + Path.Combine(stubs, "serve-setup") + "\" \"" + Path.Combine(stubs, "Setup.sample") + "\" \"" + trust + "\"") { UseShellExecute = false, RedirectStandardOutput = true }))
		{
			ProcessStartInfo program = new ProcessStartInfo("mono", "\"" + Path.Combine(here, "FileDownloaderTester.exe") + "\"") { UseShellExecute = false };
			program.EnvironmentVariables["http_proxy"] = "http://127.0.0.1:" + server.StandardOutput.ReadLine();
			program.EnvironmentVariables["XDG_CONFIG_HOME"] = config;
			bool closed;
			using (Process run = Process.Start(program))
				closed = run.WaitForExit(60000);
			server.Kill();
			Assert.True(closed, "the download window did not close by itself");
		}
		Assert.Equal(File.ReadAllBytes(Path.Combine(stubs, "Setup.sample")), File.ReadAllBytes(setup));
		Assert.Single(Directory.GetFiles(trust));
	}
}
