/*
 * Sends one email through CALNENIX.EmailManager from the fields of a SendEmailInput and returns
 * the status from Send in a SendEmailOutput. Null text fields are passed as empty strings. A send
 * failure with the message "Buffer cannot be null" is reported as an IOException that names the
 * attachments.
 */
using System;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using CALNENIX.Exceptions.EmailAndFax;
using System.IO;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class SendEmail: IServiceOperationManager
    {
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            SendEmailInput input = (SendEmailInput)o;
            SendEmailOutput _result = new SendEmailOutput();

            CALNENIX.EmailManager mailer = new CALNENIX.EmailManager();
            mailer.FromEmail = Helpers.ModExtensions.GetNullAsEmptyString(input.FromEmail);
            mailer.FromName = Helpers.ModExtensions.GetNullAsEmptyString(input.FromName);
            mailer.Cc = Helpers.ModExtensions.GetNullAsEmptyString(input.Cc);
            mailer.Bcc = Helpers.ModExtensions.GetNullAsEmptyString(input.Bcc);
            mailer.To = Helpers.ModExtensions.GetNullAsEmptyString(input.To);
            mailer.ReplyTo = Helpers.ModExtensions.GetNullAsEmptyString(input.ReplyTo);
            mailer.Subject = Helpers.ModExtensions.GetNullAsEmptyString(input.Subject);
            mailer.Body = Helpers.ModExtensions.GetNullAsEmptyString(input.Body);
            mailer.IsBodyHtml = input.IsBodyHtml;

            // Attachments are passed as a single string, the same text that the IOException below
            // quotes.
            mailer.Attachment = Helpers.ModExtensions.GetNullAsEmptyString(input.Attachments);

            try
            {
                _result.Status = mailer.Send();
            }
            catch(SendEMailFailureException ex)
            {
                // The message match ignores case. This one failure is reported as an attachment
                // access problem; every other SendEMailFailureException is rethrown unchanged,
                // keeping its stack trace.
                if (string.Compare(ex.Message, "Buffer cannot be null", true) == 0)
                {
                    throw new IOException("Unable to access email attachment files: " + "\n" + input.Attachments);
                }
                else
                {
                    throw;
                } 
            }
          

            return _result;
        }
        

    }


}
