// Stand-in for CSLMail.CSLMailClass (CSLMail COM mail component): Send writes the mail as a
// text file into %TEMP%/CSLMail-outbox instead of sending it.
using System;
using System.IO;
using System.Runtime.InteropServices;

namespace CSLMail
{
    [ProgId("CSLMail.CSLMail")]
    public class CSLMailClass
    {
        public string MailTitle { get; set; }
        public string MailBody { get; set; }
        public string MailToAddress { get; set; }

        public static string OutboxFolder
        {
            get { return Path.Combine(Path.GetTempPath(), "CSLMail-outbox"); }
        }

        public void Send()
        {
            Directory.CreateDirectory(OutboxFolder);
            string file = Path.Combine(OutboxFolder, DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") + ".txt");
            File.WriteAllText(file, "To: " + MailToAddress + Environment.NewLine + "Subject: " + MailTitle
                + Environment.NewLine + Environment.NewLine + MailBody);
        }
    }
}
