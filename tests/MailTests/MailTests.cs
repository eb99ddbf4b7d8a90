/*
 * Runs SmtpMail against a Python aiosmtpd server that the SmtpServer fixture starts once for the
 * whole MailTests class, then reads back the JSON file it writes for each message. Since tests
 * share that server and folder, each test finds its own message by content; error cases add a
 * "notls" server and a listener that drops connections.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using Xunit;
using Zenleno.Mail;

/// <summary>
/// Starts the tests' aiosmtpd server (smtp_server.py) on a free port of 127.0.0.1, and trusts the
/// certificate that it makes for this process's TLS connections (but with "notls").
/// </summary>
public sealed class SmtpServer : IDisposable
{
	public readonly int Port;
	public readonly string Folder = Path.Combine(Path.GetTempPath(), "smtp-" + Guid.NewGuid().ToString("N"));
	private readonly Process server;

	public SmtpServer() : this("")
	{
	}

	internal SmtpServer(string options)
	{
		Directory.CreateDirectory(Folder);
		// Binding port 0 lets the system pick a free loopback port; the listener is stopped at
		// once so the Python server can bind that number.
		TcpListener free = new TcpListener(IPAddress.Loopback, 0);
		free.Start();
		Port = ((IPEndPoint)free.LocalEndpoint).Port;
		free.Stop();
		ProcessStartInfo start = new ProcessStartInfo("/usr/bin/python3",
			"smtp_server.py " + Port + " " + Folder + " " + options);
		start.UseShellExecute = false;
		start.RedirectStandardOutput = true;
		start.WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory;
		server = Process.Start(start);
		// Blocks until the server prints its first line; any line but "ready" fails the fixture,
		// so no test runs before the server listens.
		Assert.Equal("ready", server.StandardOutput.ReadLine());
		if (options == "")
		{
			// Mono reads the current user's trusted roots under XDG_CONFIG_HOME, each named after
			// its subject's hash.
			Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Folder);
			string trust = Path.Combine(Folder, ".mono", "new-certs", "Trust");
			Directory.CreateDirectory(trust);
			// Only the default TLS server gets this: the copy is named from the hash file's
			// trimmed text plus ".0", and the variable stays set for the whole process.
			File.Copy(Path.Combine(Folder, "cert.pem"), Path.Combine(trust, File.ReadAllText(Path.Combine(Folder, "hash")).Trim() + ".0"));
		}
	}

	public string[] Messages()
	{
		// Files are never removed, so this returns messages from every test that has used this
		// server so far.
		return Directory.GetFiles(Folder, "*.json").Select(File.ReadAllText).ToArray();
	}

	public void Dispose()
	{
		server.Kill();
	}
}

public class MailTests : IClassFixture<SmtpServer>
{
	private readonly SmtpServer server;

	public MailTests(SmtpServer server)
	{
		this.server = server;
	}

	/// <summary>
	/// Logs in as mailer/secret, the account the server accepts; tests expecting a refusal change
	/// one field afterwards.
	/// </summary>
	private SmtpMail Mail(string to)
	{
		SmtpMail mail = new SmtpMail();
		mail.MailServer = "localhost";
		mail.MailPort = server.Port;
		mail.From = "Sender";
		mail.FromAddr = "sender@localhost";
		mail.AddRecipient(to, SendMode.Normal);
		mail.ESMTP_AuthMode = EmailAuthMode.User_LOGIN;
		mail.ESMTP_Account = "mailer";
		mail.ESMTP_PassWord = "secret";
		return mail;
	}

	private static string Base64(string text)
	{
		// For ASCII text such as "Report" this matches the Base64 that the GB2312 subject header
		// carries.
		return Convert.ToBase64String(Encoding.Default.GetBytes(text));
	}

	[Fact]
	public void SendsToEveryRecipientWithBodyAndAttachment()
	{
		string folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"));
		Directory.CreateDirectory(folder);
		File.WriteAllBytes(Path.Combine(folder, "report.bin"), new byte[] { 0, 1, 2, 250, 251 });
		SmtpMail mail = Mail("to@localhost");
		mail.AddRecipient("cc@localhost", SendMode.Carbon_Copy);
		mail.AddRecipient("bcc@localhost", SendMode.Blind_Copy);
		mail.Subject = "Report";
		mail.BodyFormat = EmailBodyFormat.HTML;
		mail.Body = "<p>Monthly report 月报</p>";
		mail.Priority = EmailPriority.Height;
		// A Windows-style path, as the component's users give it; MONO_IOMAP maps it here.
		mail.AddAttachment(Path.Combine(folder, "report.bin").Replace('/', '\\'));

		Assert.True(mail.Send(), mail.ErrorMessage);

		// Single fails if no message, or more than one, in the shared folder carries this subject.
		string message = server.Messages().Single(m => m.Contains(Base64("Report")));
		// The envelope lists all three recipients, Bcc included.
		Assert.Contains("\"to\": [\"to@localhost\", \"cc@localhost\", \"bcc@localhost\"]", message);
		Assert.Contains("To:to@localhost<to@localhost>,", message);
		Assert.Contains("CC:cc@localhost<cc@localhost>,", message);
		// From the "data" key on, that is in the message text itself, the Bcc address must not
		// appear.
		Assert.DoesNotContain("bcc@localhost", message.Substring(message.IndexOf("\"data\"")));
		Assert.Contains("Subject:=?GB2312?B?" + Base64("Report") + "?=", message);
		Assert.Contains("X-Priority:1", message);
		Assert.Contains("Content-Type: text/html;", message);
		// The body in the charset that its header declares.
		Assert.Contains(Convert.ToBase64String(Encoding.GetEncoding("GB2312").GetBytes("<p>Monthly report 月报</p>")), message);
		// The quotes are escaped because the message is read as JSON text.
		Assert.Contains("filename=\\\"report.bin\\\"", message);
		Assert.Contains(Convert.ToBase64String(new byte[] { 0, 1, 2, 250, 251 }), message);
	}

	[Fact]
	public void RefusesWithoutRecipientOrServer()
	{
		SmtpMail mail = new SmtpMail();
		mail.MailServer = "127.0.0.1";
		Assert.False(mail.Send());
		Assert.Equal("收件人列表不能为空", mail.ErrorMessage);

		mail = Mail("to@localhost");
		mail.MailServer = "";
		Assert.False(mail.Send());
		Assert.Equal("必须指定SMTP服务器", mail.ErrorMessage);
	}

	[Fact]
	public void ReportsLoginAndRecipientThatTheServerRefuses()
	{
		SmtpMail mail = Mail("to@localhost");
		mail.ESMTP_PassWord = "wrong";
		Assert.False(mail.Send());
		Assert.Contains("535", mail.ErrorMessage);
		Assert.EndsWith("SMTP服务器验证失败，请核对用户名和密码。", mail.ErrorMessage);

		mail = Mail("nobody@localhost");
		Assert.False(mail.Send());
		// The server refuses this address; the error starts with its 550 code and ends with the
		// recipient text.
		Assert.StartsWith("550要求的邮件操作未完成", mail.ErrorMessage);
		Assert.EndsWith("收件人地址有误", mail.ErrorMessage);

		// Without STARTTLS the account and password are not sent.
		using (SmtpServer plain = new SmtpServer("notls"))
		{
			mail = Mail("to@localhost");
			mail.MailPort = plain.Port;
			Assert.False(mail.Send());
			Assert.StartsWith("454", mail.ErrorMessage);
			Assert.EndsWith("当前请求的认证机制需要加密", mail.ErrorMessage);
		}

		// A server that closes the connection at once.
		TcpListener closing = new TcpListener(IPAddress.Loopback, 0);
		closing.Start();
		// Accepts one connection and closes it at once, so Send gets no greeting and reports a
		// network failure.
		closing.BeginAcceptTcpClient(accepted => closing.EndAcceptTcpClient(accepted).Close(), null);
		mail = Mail("to@localhost");
		mail.MailPort = ((IPEndPoint)closing.LocalEndpoint).Port;
		Assert.False(mail.Send());
		Assert.Equal("网络连接失败", mail.ErrorMessage);
		closing.Stop();
	}
}
