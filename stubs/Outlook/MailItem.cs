// Stand-in for the desktop mail program's mail item: a draft with recipients, subject and body.
// Display() shows the draft to the user on standard output; nothing is ever sent.
using System;
using System.Text;
using System.Threading;

namespace Outlook
{
    [System.Runtime.InteropServices.ComVisible(true)]
    public class MailItem
    {
        private static MailItem lastDisplayed;

        public string To { get; set; }
        public string Subject { get; set; }
        public string Body { get; set; }

        // The draft most recently shown by Display(), for whoever needs to read it back.
        public static MailItem LastDisplayed
        {
            get { return Volatile.Read(ref lastDisplayed); }
        }

        public void Display()
        {
            var text = new StringBuilder();
            text.AppendLine("----- Mail draft (not sent) -----");
            text.AppendLine("To: " + To);
            text.AppendLine("Subject: " + Subject);
            text.AppendLine();
            string body = Body ?? string.Empty;
            text.Append(body);
            if (body.Length > 0 && !body.EndsWith("\n", StringComparison.Ordinal))
                text.AppendLine();
            text.AppendLine("----- End of draft -----");
            Console.Out.Write(text.ToString());
            Console.Out.Flush();

            Volatile.Write(ref lastDisplayed, this);
        }
    }
}
