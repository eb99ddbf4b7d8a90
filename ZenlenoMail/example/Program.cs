/*
 * Builds one HTML mail from the command-line arguments, sends it with SmtpMail, prints "sent" or
 * the error message, and exits with 0 or 1.
 */
using System;
using Zenleno.Mail;

// Sends one mail: MailExample.exe SERVER PORT TO [ACCOUNT PASSWORD]
class Program
{
	static int Main(string[] args)
	{
		SmtpMail mail = new SmtpMail();
		mail.MailServer = args[0];
		mail.MailPort = int.Parse(args[1]);
		mail.From = "Example";
		mail.FromAddr = "example@localhost";
		mail.AddRecipient(args[2], SendMode.Normal);
		mail.Subject = "Hello";
		mail.BodyFormat = EmailBodyFormat.HTML;
		mail.Body = "<b>Hello</b> from SmtpMail";
		// LOGIN is set only with both account and password; four arguments leave args[3] unused.
		if (args.Length > 4)
		{
			mail.ESMTP_AuthMode = EmailAuthMode.User_LOGIN;
			mail.ESMTP_Account = args[3];
			mail.ESMTP_PassWord = args[4];
		}
		bool sent = mail.Send();
		Console.WriteLine(sent ? "sent" : mail.ErrorMessage);
		return sent ? 0 : 1;
	}
}
