/*
 * Sends one email over SMTP by writing raw protocol commands to a TCP stream. Callers set the
 * server, sender, subject, body and options through properties, add addresses with AddRecipient
 * and files with AddAttachment, then call Send, which checks its inputs and runs SendEmail.
 * SendEmail connects, optionally upgrades with STARTTLS and logs in, then issues MAIL FROM, RCPT
 * TO, a hand-built MIME message after DATA, and QUIT. Every exchange goes through Dialog, which
 * writes a command, reads one reply and accepts it only when the reply's three-digit code is in
 * RightCodeHT; a failure appends text to ErrorMessage and ends the sequence. Commands and replies
 * pile up in Logs, with the password line masked.
 */
using System;
using System.Data;
using System.Net.Sockets;
using System.IO;
using System.Text;
using System.Collections;

namespace Zenleno.Mail
{
	/// <summary>
	/// Read by SendEmail: User_LOGIN runs STARTTLS and AUTH LOGIN before sending, while
	/// No_Authentication sends a single HELO.
	/// </summary>
	public enum EmailAuthMode 
	{
		No_Authentication,
		User_LOGIN
	}
	/// <summary>
	/// 邮件的发送模式
	/// </summary>
	public enum SendMode
	{
		/// <summary>
		/// Picks which recipient table AddRecipient fills; Normal and Carbon_Copy addresses appear
		/// in the To and CC headers, while Blind_Copy addresses get a RCPT TO and appear in no
		/// header.
		/// </summary>
		Normal =1,
		Carbon_Copy=2,
		Blind_Copy=3
	}
	
	public enum EmailBodyFormat 
	{
		/// <summary>
		/// Sets only the Content-Type of the body part, text/plain or text/html; the body is base64
		/// in both cases.
		/// </summary>
		Plain_Text,
		HTML
	}
	/// <summary>
	/// 邮件优先等级
	/// </summary>
	public enum EmailPriority  
	{
		/// <summary>
		/// Values follow the X-Priority scale, which X-Priority receives as a number.
		/// </summary>
		Height=1,
		Normal =3,
		/// <summary>
		/// Low is written as "5" in X-Priority and as "Low" in X-MSMail-Priority and Importance.
		/// </summary>
		Low =5
	}
	/// <summary>
	/// Summary description for SmtpMail.
	/// </summary>
	public class SmtpMail:System.ComponentModel.Component
	{
		#region 共有属性

		
		#region Author

		/// <summary>
		/// 控件版本
		/// </summary>
		private  string _Version="1.0";

		/// <summary>
		/// 控件作者
		/// </summary>
		private  string _Author="mailer mailer@mail.example";

		/// <summary>
		/// 控件站点
		/// </summary>
		private  string _WebSite="http://www.controls.example";

		/// <summary>
		/// Emptied by Clear and at the start of SendEmail; Dialog appends to it, so after a failed
		/// step it can hold the server's reply text followed by that step's own message.
		/// </summary>
		private string _ErrorMessage;
		[System.ComponentModel.Bindable(false)]
		[System.ComponentModel.Category("Zenleno")]
		/// <summary>
		/// 控件站点
		/// </summary>
		[System.ComponentModel.Description("控件的站点，为只读属性")]
		public string WebSite
		{
			get { return _WebSite;}
		}
		
		/// <summary>
		/// 控件的版本
		/// </summary>
		[System.ComponentModel.Description("控件的版本，为只读属性")]
		[System.ComponentModel.Category("Zenleno")]
		[System.ComponentModel.Bindable(false)]
		public string Version
		{
			get { return _Version;}
		}

		
		/// <summary>
		/// 控件作者
		/// </summary>
		[System.ComponentModel.Category("Zenleno")]
		[System.ComponentModel.Bindable(false)]
		[System.ComponentModel.Description("控件作者，为只读属性")]
		public string Author
		{
			get { return _Author;}
		}

		#endregion

		/// <summary>
		/// 邮件发送服务器的TCP连接
		/// </summary>
		private System.Net.Sockets.TcpClient tc;
		/// <summary>
		/// 数据流, encrypted after STARTTLS
		/// </summary>
		private System.IO.Stream ns;
		/// <summary>
		/// 邮件发送服务器的字符集
		/// </summary>
		private string _CharSet = "GB2312";
		/// <summary>
		/// Feeds MailEncoding, the subject encoded-word and the body's charset parameter; an empty
		/// string sends the subject as raw text and declares iso-8859-1.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[System.ComponentModel.Bindable(false)]
		[System.ComponentModel.Description("发送邮件的字符集，默认为\"GB2312\"")]
		public string CharSet
		{
			get { return _CharSet; }
			set { _CharSet = value; }
		}
		/// <summary>
		/// 邮件发送服务器的端口号
		/// </summary>
		private int _MailPort = 25;
		/// <summary>
		/// Used only when the TcpClient is created; the session always starts in plain text and
		/// gains TLS only through STARTTLS in User_LOGIN mode.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[System.ComponentModel.Bindable(false)]
		[System.ComponentModel.Description("发送邮件的端口号，默认为25")]
		public int MailPort
		{
			get { return _MailPort; }
			set { _MailPort = value; }
		}
		/// <summary>
		/// 邮件的发送人
		/// </summary>
		private string _From="";
		/// <summary>
		/// Display name placed before the address in the From header, with line breaks removed;
		/// MAIL FROM uses only FromAddr.
		/// </summary>
		[System.ComponentModel.Bindable(false)]
		[System.ComponentModel.Category("Data")]
		[System.ComponentModel.Description("邮件的发送人名称")]
		public string From
		{
			get { return _From; }
			set { _From = value; }
		}
		/// <summary>
		/// 邮件的发送人EMAIL
		/// </summary>
		private string _FromAddr="";
		/// <summary>
		/// Required: SendEmail stops with an error when it is empty, but only after connecting and
		/// logging in.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[System.ComponentModel.Description("邮件的发送人地址")]
		[System.ComponentModel.Bindable(false)]
		public string FromAddr
		{
			get{ return _FromAddr;}
			set{ _FromAddr=value;}
		}
		/// <summary>
		/// 邮件的回复地址
		/// </summary>
		private string _ReplyTo="";
		[System.ComponentModel.Description("邮件的回复地址")]
		[System.ComponentModel.Bindable(false)]
		[System.ComponentModel.Category("Data")]
		public string ReplayTo
		{
			// Adds a Reply-To header only when the value is not blank after trimming.
			get{ return _ReplyTo;}
			set{ _ReplyTo=value;}
		}		

		/// <summary>
		/// 清空邮箱地址
		/// </summary>
		public void Clear()
		{
			// The counters must go back to zero with their tables, because AddRecipient uses them
			// as the next key and SendEmail reads keys 0 to Count-1; Logs and the message
			// properties are left as they are.
			this._ErrorMessage ="";
			this._filename.Clear();
			this.Recipient.Clear();
			this.RecipientBCC.Clear();
			this.RecipientCC.Clear();
			this.RecipientBCCNum = 0;
			this.RecipientCCNum = 0;
			this.RecipientNum = 0;
			
		}
		/// <summary>
		/// 邮件发送的SMTP服务器
		/// </summary>
		private string _MailServer="";
		[System.ComponentModel.Bindable(false)]
		[System.ComponentModel.Description("邮件发送服务器地址")]
		[System.ComponentModel.Category("Data")]
		public string MailServer
		{
			get { return _MailServer; }
			set { _MailServer = value; }
		}
		/// <summary>
		/// 添加附件列表
		/// </summary>
		private System.Collections.ArrayList _filename=new ArrayList();
		/// <summary>
		/// 添加附件
		/// </summary>
		public void AddAttachment(string filename)
		{
			// The file must exist now and is checked again in SendEmail, where a file that has
			// vanished is skipped; duplicates are found by exact path string only.
			System.IO.FileInfo file = new FileInfo(filename);
			if (!file.Exists)
				throw new Exception(filename + "不存在!");
			if (!this._filename.Contains(filename))
				this._filename.Add(filename);
		}

		public void AddAttachment(string[] filename)
		{
			// Files are added in order, so an exception on a missing file leaves the earlier ones
			// already added.
			for (int i=0; i<filename.Length; i++)
				AddAttachment(filename[i]);
		}

		/// <summary>
		/// 邮件的验证模式
		/// </summary>
		private EmailAuthMode _ESMTP_AuthMode = EmailAuthMode.No_Authentication;
		[System.ComponentModel.Description("邮件的发送方式，No_Authentication 为不需要认证，User_LOGIN 为需要认证")]
		[System.ComponentModel.Bindable(false)]
		[System.ComponentModel.Category("Data")]
		public EmailAuthMode ESMTP_AuthMode
		{
			get { return _ESMTP_AuthMode; }
			set { _ESMTP_AuthMode = value; }
		}
		/// <summary>
		/// 邮件发送人验证帐号
		/// </summary>
		private string _ESMTP_Account="";
		[System.ComponentModel.Bindable(false)]
		[System.ComponentModel.Category("Data")]
		[System.ComponentModel.Description("邮件的发送人的验证帐号")]
		public string ESMTP_Account
		{
			get{ return _ESMTP_Account; }
			set{ 
				// A blank value also switches authentication off, so setting a blank account after
				// choosing User_LOGIN undoes that choice; a non-blank account does not switch it
				// on.
				if (value.Trim()!="")
				{
					_ESMTP_Account = value.Trim(); 
				}
				else
				{
					_ESMTP_Account="";
					_ESMTP_AuthMode=EmailAuthMode.No_Authentication;
				}

			}
		}
		/// <summary>
		/// 邮件发送验证密码
		/// </summary>
		private string _ESMTP_Password="";
		[System.ComponentModel.Category("Data")]
		[System.ComponentModel.Bindable(false)]
		[System.ComponentModel.Description("邮件发送的验证密码")]
		public string ESMTP_PassWord
		{
			get{ return _ESMTP_Password; }
			// Stored untrimmed; SendCommand compares each command line with this value's base64
			// form to mask it in Logs.
			set{ _ESMTP_Password = value; }
		}
		/// <summary>
		/// 邮件的主题
		/// </summary>
		private string _Subject="";
		[System.ComponentModel.Description("邮件的发送主题")]
		[System.ComponentModel.Bindable(false)]
		[System.ComponentModel.Category("Data")]
		public string Subject
		{
			get{ return _Subject; }
			set{ _Subject = value; }
		}
		/// <summary>
		/// Email的发送方式文本或是HTML
		/// </summary>
		private EmailBodyFormat _BodyFormat=EmailBodyFormat.Plain_Text;
		[System.ComponentModel.Category("Data")]
		[System.ComponentModel.Description("邮件的发送格式")]
		[System.ComponentModel.Bindable(false)]
		public EmailBodyFormat BodyFormat 
		{
			get{ return _BodyFormat; }
			set{ _BodyFormat = value; }
		}
		/// <summary>
		/// Email的内容
		/// </summary>
		private string _Body="";
		[System.ComponentModel.Category("Data")]
		[System.ComponentModel.Description("邮件的发送正文")]
		[System.ComponentModel.Bindable(false)]
		public string Body
		{
			get{ return _Body;}
			set{ _Body = value;}
		}
		/// <summary>
		/// Email的优先级别
		/// </summary>
		private EmailPriority _Priority = EmailPriority.Normal;
		[System.ComponentModel.Category("Data")]
		[System.ComponentModel.Description("邮件的优先级别")]
		[System.ComponentModel.Bindable(false)]
		public EmailPriority Priority
		{
			get{ return _Priority; }
			set{ _Priority = value; }
		}
		
		[System.ComponentModel.Description("邮件的错误反馈")]
		[System.ComponentModel.Category("Data")]
		[System.ComponentModel.Bindable(false)]
		public string ErrorMessage
		{
			get { return _ErrorMessage; }
			}
		private string logs = "";
		/// <summary>
		/// Keeps growing across sends; nothing in this class clears it.
		/// </summary>
		public string Logs
		{
			get { return logs; }
		}
		#endregion

		/// <summary>
		/// 收件人列表
		/// </summary>
		private Hashtable Recipient = new Hashtable();
		/// <summary>
		/// Keys are consecutive ints from 0, taken from the matching counter, so SendEmail can read
		/// each table by position.
		/// </summary>
		private Hashtable RecipientBCC = new Hashtable();
		private Hashtable RecipientCC = new Hashtable();

		/// <summary>
		/// 回车换行
		/// </summary>
		private string enter  = "\r\n";				

		/// <summary>
		/// 增加SMTP代码及对应的出错原因
		/// </summary>
		private void SMTPCodeAdd()
		{
			// Called at the start of every SendEmail; indexer assignment overwrites, so repeated
			// calls add no duplicates. A code in neither table, such as 535, counts as failure and
			// Dialog copies the raw reply into ErrorMessage.
			ErrCodeHT["421"] = "服务未就绪，关闭传输信道";
			ErrCodeHT["432"] = "需要一个密码转换";
			ErrCodeHT["450"] = "要求的邮件操作未完成，邮箱不可用（例如，邮箱忙）";
			ErrCodeHT["451"] = "放弃要求的操作；处理过程中出错";
			ErrCodeHT["452"] = "系统存储不足，要求的操作未执行";
			ErrCodeHT["454"] = "临时认证失败";
			ErrCodeHT["500"] = "邮箱地址错误";
			ErrCodeHT["501"] = "参数格式错误";
			ErrCodeHT["502"] = "命令不可实现";
			ErrCodeHT["503"] = "服务器需要SMTP验证";
			ErrCodeHT["504"] = "命令参数不可实现";
			ErrCodeHT["530"] = "需要认证";
			ErrCodeHT["534"] = "认证机制过于简单";
			ErrCodeHT["538"] = "当前请求的认证机制需要加密";
			ErrCodeHT["550"] = "要求的邮件操作未完成，邮箱不可用（例如，邮箱未找到，或不可访问）";
			ErrCodeHT["551"] = "用户非本地，请尝试<forward-path>";
			ErrCodeHT["552"] = "过量的存储分配，要求的操作未执行";
			ErrCodeHT["553"] = "邮箱名不可用，要求的操作未执行（例如邮箱格式错误）";

			// The intermediate codes 334 and 354 count as success, so the AUTH LOGIN prompts and
			// the DATA go-ahead let the chain continue.
			RightCodeHT["220"] ="服务就绪";
			RightCodeHT["221"] ="服务关闭传输信道";
			RightCodeHT["235"] ="验证成功";
			RightCodeHT["250"] ="请求的邮件操作完成";
			RightCodeHT["251"] ="用户非本地，将转发向<forward-path>";
			RightCodeHT["334"] ="服务器响应验证Base64字符串";
			RightCodeHT["354"] ="开始邮件输入，以<CRLF>.<CRLF>结束";

		}
		/// <summary>
		/// SMTP服务器错误返回代码Hashtable
		/// </summary>
		private Hashtable ErrCodeHT = new Hashtable();
		private Hashtable RightCodeHT = new Hashtable();
		public SmtpMail()
		{}

		/// <summary>
		/// The charset that the headers declare: iso-8859-1 when CharSet is empty.
		/// </summary>
		private System.Text.Encoding MailEncoding
		{
			// Encoding.GetEncoding throws for a charset name the runtime does not know, which
			// would surface while the subject or body is being encoded.
			get { return System.Text.Encoding.GetEncoding(_CharSet == "" ? "iso-8859-1" : _CharSet); }
		}

		/// <summary>
		/// 将字符转换为BASE64格式字符
		/// </summary>
		private string Base64Encode(string estr)
		{
			// Bytes come from MailEncoding, so the result depends on CharSet; for example "ab"
			// gives "YWI=" in any ASCII-compatible charset.
			byte[] bytedata = MailEncoding.GetBytes(estr);
			return System.Convert.ToBase64String(bytedata);
		}

		private string Base64Encode(byte[] ebyte)
		{
			// Lines of 76 characters keep within SMTP's line limit.
			return System.Convert.ToBase64String(ebyte, Base64FormattingOptions.InsertLineBreaks);
		}

		/// <summary>
		/// 去除字符串中的回车换行符
		/// </summary>
		private string StripLineBreaks(string value)
		{
			// Removing CR and LF keeps a value from ending a command or header line early; null
			// passes through unchanged.
			if (value == null)
				return value;
			return value.Replace("\r", "").Replace("\n", "");
		}
		/// <summary>
		/// 将BASE64格式字符转换为常规字符
		/// </summary>
		private string Base64Decode(string dstr)
		{
			byte[] bytedata =System.Convert.FromBase64String(dstr); 
			return System.Text.Encoding.Default.GetString(bytedata);
		}

		/// <summary>
		/// 收件人地址和名称
		/// </summary>
		public string RecipientName = "";
        /// <summary>
        /// Next free key for each recipient table; AddRecipient increments them and Clear resets
        /// them.
        /// </summary>
        private int RecipientNum = 0;
        private int RecipientBCCNum = 0;
        private int RecipientCCNum = 0;

        /// <summary>
        /// 增加邮件列表
        /// </summary>
		public bool AddRecipient(string str,SendMode sendMode)
		{
			// Blank values and values without '@' are skipped, yet the method still returns true;
			// it returns true in every case.
			str = StripLineBreaks(str.Trim());
			if (str == null || str =="" || str.IndexOf("@") == -1)
				return true;

            // Duplicates are not checked, so an address added twice gets two keys and two RCPT TO
            // lines.
            switch (sendMode)
            {
                case SendMode.Normal:
                    Recipient.Add(RecipientNum, str);
                    RecipientNum++;
                    break;
                case SendMode.Blind_Copy:
                    RecipientBCC.Add(RecipientBCCNum, str);
                    RecipientBCCNum++;
                    break;
                case SendMode.Carbon_Copy:
                    RecipientCC.Add(RecipientCCNum, str);
                    RecipientCCNum++;
                    break;
            }
			return true;
		}

		/// <summary>
		/// 增加邮件列表
		/// </summary>
		public bool AddRecipient(string[] str, SendMode sendMode)
		{
			// The single-address overload always returns true, so every element is processed.
			for (int i=0; i<str.Length; i++)
				if (!AddRecipient(str[i], sendMode))
					return false;
			return true;
		}
		/// <summary>
		/// 发送命令
		/// </summary>
		private bool SendCommand(string Command)
		{
			// A blank command counts as success without touching the stream.
			if (Command==null || Command.Trim()=="")
				return true;
			// Only the exact line "base64(password)+CRLF" is masked; the account line is logged as
			// sent.
			if (_ESMTP_Password != "" && Command == Base64Encode(_ESMTP_Password) + enter)
				logs += "******" + enter;
			else
				logs += Command;
			// The whole DATA block also goes through here, so any raw non-ASCII text in it, such
			// as the From display name, is encoded with Encoding.Default rather than MailEncoding.
			byte[] WriteBuffer = System.Text.Encoding.Default.GetBytes(Command);
			try
			{
				ns.Write(WriteBuffer, 0, WriteBuffer.Length);
			}
			catch
			{
				// Write failures are turned into a false return, and Dialog passes that on.
				_ErrorMessage = "网络连接错误";
				return false;
			}
			return true;
		}

		/// <summary>
		/// 接收邮件服务器返回信息
		/// </summary>
		private string RecvResponse()
		{
			// One Read of up to 1024 bytes is taken as the whole reply; callers look only at its
			// first three characters.
			int StreamSize;
			string returnvalue = "";
			byte[] ReadBuffer = new byte[1024];
			try
			{
				StreamSize = ns.Read(ReadBuffer, 0, ReadBuffer.Length);
			}
			catch
			{
				_ErrorMessage = "网络连接错误";
				// The literal "false" is the failure marker that Dialog checks for.
				return "false";
			}

			// Zero bytes: the server has closed the connection.
			if (StreamSize == 0)
			{
				_ErrorMessage = "网络连接错误";
				return "false";
			}
			// The full buffer is decoded and then cut to StreamSize characters, which matches the
			// byte count for single-byte text.
			returnvalue = System.Text.Encoding.Default.GetString(ReadBuffer).Substring(0, StreamSize);
			logs += returnvalue;
			return returnvalue;
		}

		/// <summary>
		/// 发送并接收信息
		/// </summary>
		private bool Dialog(string Command, string errstr)
		{
			if (Command==null || Command.Trim()=="")
				return true;
			if (SendCommand(Command))
			{
				string RecvStr =RecvResponse();
				if (RecvStr == "false")
					return false;
				// For example "250 OK" yields "250", which is in RightCodeHT, so true; "535 ..."
				// is in neither table, so ErrorMessage gets the whole reply followed by errstr.
				string RetCode = RecvStr.Substring(0, 3);
				if (RightCodeHT[RetCode] != null)
				{
					return true;
				}
				else
				{
					if (ErrCodeHT[RetCode] != null)					
					{
						_ErrorMessage += RetCode+ErrCodeHT[RetCode].ToString();
						_ErrorMessage += enter;
					}
					else
						_ErrorMessage += RecvStr;
					_ErrorMessage += errstr;
				return false;
				}
			}
			else			
			{
				return false;
			}
		}		
		/// <summary>
		/// 发送并接收信息
		/// </summary>
		private bool Dialog(string[] Command, string errstr)
		{
			// Stops at the first rejected command; the inner call gets an empty errstr, so the
			// array's own message is added after a line break.
			for (int i=0; i<Command.Length; i++)
			{
				if (!Dialog(Command[i], ""))
				{
				_ErrorMessage += enter;
				_ErrorMessage += errstr;
				return false;
				}
			}
			return true;
		}
		/// <summary>
		/// 收件人地址
		/// </summary>
		private bool Dialog(ArrayList Command, string errstr)
		{
			// An empty list returns true, so having no CC or BCC addresses sends no RCPT TO and
			// still succeeds.
			for (int i=0; i<Command.Count; i++)
			{
				if (!Dialog(Command[i].ToString(), ""))
				{
				_ErrorMessage += enter;
				_ErrorMessage += errstr;
				return false;
				}
			}
			return true;

		}
		/// <summary>
		/// 发送邮件
		/// </summary>
		private bool SendEmail()
		{
			_ErrorMessage="";
			//连接邮件通讯SMTP端口
			try
			{
				tc = new TcpClient( this._MailServer,this._MailPort);
			}
			catch (Exception err)
			{
				_ErrorMessage=err.ToString();
				return false;
			}
			// ns starts as the network stream and is later replaced by the TLS stream, so
			// SendCommand and RecvResponse use whichever is current.
			ns = tc.GetStream();


			//邮件信息

			string Command;
			SMTPCodeAdd();

			// The server's greeting must be a known success code, normally 220, before any command
			// is sent.
			if (RightCodeHT[RecvResponse().Substring(0, 3)] == null)
			{
				_ErrorMessage="网络连接失败";
				return false;
			}

			// Order is HELO, STARTTLS (220), HELO, AUTH LOGIN (334), account (334), password (235).
			// Each reply must be in RightCodeHT or the chain stops.
			if (_ESMTP_AuthMode == EmailAuthMode.User_LOGIN)
				{
				//采用验证模式
				
					// The account and password go only over TLS: STARTTLS, then HELO again on the
					// encrypted stream.
					string[] Command0 = { "HELO " + _MailServer + enter, "STARTTLS" + enter };
					// HELO and then STARTTLS; the 220 reply to STARTTLS is accepted, and any
					// failure here reports the 538 text.
					if (!Dialog(Command0, ErrCodeHT["538"].ToString()))
						return false;
					// Wraps the current stream; AuthenticateAsClient checks the server certificate
					// against the MailServer name and throws if the handshake fails.
					System.Net.Security.SslStream ssl = new System.Net.Security.SslStream(ns);
					try
					{
						ssl.AuthenticateAsClient(_MailServer);
					}
					catch (Exception err)
					{
						_ErrorMessage = err.ToString();
						return false;
					}
					ns = ssl;

					string[]  Command1 = 
						{
							"HELO " + _MailServer + enter,
							"AUTH LOGIN" + enter,
							Base64Encode(_ESMTP_Account) + enter,
							Base64Encode(_ESMTP_Password) + enter
						};

					if (!Dialog(Command1, "SMTP服务器验证失败，请核对用户名和密码。"))
					{
						return false;
					}
				
				}
				else
				{
				//不需验证发送
				Command = "HELO " + _MailServer + enter;
				// Unauthenticated path: the session is only greeted with HELO before the sender is
				// given.
				if (!Dialog(Command,"")) 
					return false;

				}
			//发送信件
			
			if (this._FromAddr == "")
			{
				_ErrorMessage="发件人地址不能为空！";
				return false;
			}

			// The sender address goes into angle brackets with line breaks removed; a reply code
			// other than 250 ends the send.
			Command = "MAIL FROM:<" + StripLineBreaks(this._FromAddr) + ">" + enter ;
			if (!Dialog(Command,"发件人地址错误，或不能为空"))
				return false;

			ArrayList RecipientCommand = new ArrayList();
			// Reading Recipient[i] relies on keys 0 to Count-1 being present, which AddRecipient
			// and Clear maintain.
			for(int i = 0; i < Recipient.Count; i++)
			{
				RecipientCommand.Add("RCPT TO:<" + Recipient[i].ToString() + ">" + enter);
			}
			if (!Dialog(RecipientCommand,"收件人地址有误"))
				return false;

			RecipientCommand = new ArrayList();
			for(int i = 0; i < RecipientCC.Count; i++)
			{
				RecipientCommand.Add("RCPT TO:<" + RecipientCC[i].ToString() + ">" + enter);
			}
			if (!Dialog(RecipientCommand,"抄送人地址有误"))
				return false;

			RecipientCommand = new ArrayList();
			for(int i = 0; i < RecipientBCC.Count; i++)
			{
				RecipientCommand.Add("RCPT TO:<" + RecipientBCC[i].ToString() + ">" + enter);
			}
			// BCC addresses get RCPT TO here but are left out of every header, which keeps them
			// hidden from the other recipients.
			if (!Dialog(RecipientCommand,"密件收件人地址有误"))
				return false;

			Command = "DATA" + enter; 
			// The 354 reply is in RightCodeHT, so Dialog accepts it and the message text can
			// follow.
			if (!Dialog(Command,"")) 
				return false;
			
			//组织邮件头

			Command = "From:" + StripLineBreaks(this._From) + "<" + StripLineBreaks(this._FromAddr) + ">" + enter ;
			if (this._ReplyTo.Trim() != "")
				Command += "Reply-To: " + StripLineBreaks(this._ReplyTo) + enter ;
			Command += "To:" ;
			for (int i=0; i<Recipient.Count; i++)
				Command += Recipient[i].ToString()  + "<" + Recipient[i].ToString() + ">," ;
			// The CC header is always written, even when it is empty.
			Command += enter + "CC:" ;

			for (int i=0; i<RecipientCC.Count; i++)
				Command += RecipientCC[i].ToString()  + "<" + RecipientCC[i].ToString() + ">," ;
			Command += enter;

			// With a charset the subject becomes an encoded-word, e.g. CharSet "utf-8" and subject
			// "Hi" give "=?UTF-8?B?SGk=?=".
			if (_CharSet=="")
				Command += "Subject:" + StripLineBreaks(this._Subject) + enter ;
			else
				Command += "Subject:=?" + _CharSet.ToUpper()+ "?B?" + Base64Encode(this._Subject) + "?=" + enter ;

			// X-Priority takes the number (Normal is 3); the other two take the word.
			Command += "X-Priority:" + (int)this._Priority + enter ; 
			//微软专用邮件优先级

			string priority = this._Priority == EmailPriority.Height ? "High" : this._Priority.ToString();
			Command += "X-MSMail-Priority:" + priority + enter ; 

			Command += "Importance:" + priority + enter ;
			Command += "X-Mailer: galleriaMail V1.0" + enter ;
			Command += "MIME-Version: 1.0" + enter ;

			// With attachments the message becomes multipart and the body is its first part;
			// without them the Content-Type lines below are top-level headers.
			if (this._filename.Count > 0)
			{
				Command += "Content-Type:multipart/mixed;" + enter;
				Command += "\tboundary=\"========galleriaMailNextPart0306240511========\"" + enter + enter ;
				Command += "This message is in MIME format. Since your mail reader does not understand" + enter ;
				Command += "this format, some or all of this message may not be legible." + enter + enter ;
				Command += "--========galleriaMailNextPart0306240511========" + enter ;
			}

			if (_BodyFormat==EmailBodyFormat.HTML)
			{
				Command += "Content-Type: text/html;" + enter; 
			}
			else
			{
				Command += "Content-Type: text/plain;" + enter;
			}

			if (_CharSet=="")
				Command += "\tcharset=\"iso-8859-1\"" + enter;
			else
				Command += "\tcharset=\"" + _CharSet.ToLower() +"\"" + enter;

			Command += "Content-Transfer-Encoding: base64" + enter;

			// The first CRLF ends the headers with a blank line and the second adds an empty line
			// before the base64 text.
			Command += enter + enter ;

			// The body uses the byte overload, so its base64 is split into lines of 76 characters.
			Command += Base64Encode(MailEncoding.GetBytes(this._Body)) + enter;
			//发送附件
			if (this._filename.Count > 0)
			{
				string attachmentName = "";
			
				for ( int i = 0 ; i < this._filename.Count ; i++)
				{
					System.IO.FileInfo file = new FileInfo(this._filename[i].ToString());
					if(file.Exists)
					{
						// The name sent is the text after the last backslash; a path that uses
						// only '/' is sent whole.
						attachmentName = (_filename[i].ToString()).Split('\\')[(_filename[i].ToString()).Split('\\').GetUpperBound(0)];

						Command += enter + enter;
						Command += "--========galleriaMailNextPart0306240511========" + enter;
					
						FileStream fs = new FileStream(_filename[i].ToString(),FileMode.Open,FileAccess.Read);
						// The whole file is read into memory and encoded in one piece.
						byte[] content = new byte[Convert.ToInt32(fs.Length)];
						fs.Read(content,0,(int)fs.Length);
						fs.Close();
						
						Command += "Content-Type: application/octet-stream;" + enter;
						Command += "  name=\"" + attachmentName + "\"" + enter;
						Command += "Content-Transfer-Encoding: base64" + enter;
						Command += "Content-Disposition: attachment;" + enter;
						Command += "  filename=\"" + attachmentName + "\"" + enter + enter;
						Command += Base64Encode(content) + enter;
					}
				}
				Command += enter + enter;
				// The boundary with a trailing "--" closes the multipart body.
				Command += "--========galleriaMailNextPart0306240511========--" + enter;
			}

			// CRLF.CRLF ends DATA; base64 has no '.', so no encoded line can be a lone dot.
			Command += enter + "." + enter;
			if (!Dialog(Command,"错误信件信息"))
				return false;

			//退出连接
			Command = "QUIT" + enter ;
			if (!Dialog(Command,"断开连接时错误"))
				return false ;
			// Only attachments are cleared after success; recipients stay, so a second Send goes
			// to the same addresses unless Clear is called.
			_filename.Clear();
			ns.Close();
			tc.Close();
			return true;
		}
        /// <summary>
        /// 发送邮件
        /// </summary>
		public bool Send()
		{
			// Only the To list is required; a message with CC or BCC addresses only is refused.
			if (Recipient.Count== 0)
			{
				this._ErrorMessage = "收件人列表不能为空";	
				return false;
			}
			if (this.RecipientName == "")
				this.RecipientName = this.Recipient[0].ToString();

			if (_MailServer.Trim()=="")
			{
				this._ErrorMessage = "必须指定SMTP服务器";	
				return false;
			}
			bool sent = SendEmail();
			// Closes the connection that a failed step left open.
			if (tc != null)
				tc.Close();
			return sent;
		}
	}
}
