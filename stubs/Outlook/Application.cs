// Stand-in for the desktop mail program's automation object, created by ProgId
// "Outlook.Application" (the class the client's MailSender reaches through
// AutomationFactory.CreateObject). Only the members MailSender calls are here.
using System;
using System.Runtime.InteropServices;

namespace Outlook
{
    [ProgId("Outlook.Application")]
    [ComVisible(true)]
    public class Application
    {
        // Item type 0 is a mail item (the only kind the application creates).
        public const int MailItemType = 0;

        public object CreateItem(int itemType)
        {
            if (itemType != MailItemType)
                throw new NotSupportedException("Only mail items (item type 0) can be created.");
            return new MailItem();
        }
    }
}
