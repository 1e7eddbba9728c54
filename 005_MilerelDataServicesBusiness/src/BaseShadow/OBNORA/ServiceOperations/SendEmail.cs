/*
 * Sends one email built from a SendEmailInput and returns the sender's status in a
 * SendEmailOutput. Each text field, including the attachment list, goes through
 * GetNullAsEmptyString before it is copied onto a new EmailManager, so null inputs reach the
 * sender as empty strings. Only one kind of SendEMailFailureException is turned into an
 * IOException; every other one is rethrown unchanged.
 */
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using System.IO;
using CALNENIX;
using CALNENIX.Exceptions.EmailAndFax;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class SendEmail : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            SendEmailInput Input = (SendEmailInput)o;
            SendEmailOutput Result = new SendEmailOutput();

            EmailManager emailObj = new EmailManager();

            emailObj.FromEmail = Input.FromEmail.GetNullAsEmptyString();
            emailObj.FromName = Input.FromName.GetNullAsEmptyString();

            emailObj.Cc = Input.Cc.GetNullAsEmptyString();
            emailObj.Bcc = Input.Bcc.GetNullAsEmptyString();
            emailObj.To = Input.To.GetNullAsEmptyString();
            emailObj.ReplyTo = Input.ReplyTo.GetNullAsEmptyString();
            emailObj.Subject = Input.Subject.GetNullAsEmptyString();
            emailObj.Body = Input.Body.GetNullAsEmptyString();
            emailObj.IsBodyHtml = Input.IsBodyHtml;
            emailObj.Attachment = Input.Attachments.GetNullAsEmptyString();

            try
            {
                Result.Status = emailObj.Send();
            }
            catch(SendEMailFailureException ex)
            {
                // The message text is compared case-insensitively, and a match is the only sign
                // used to tell unreadable attachments from other send failures. The IOException
                // that replaces it lists Input.Attachments and does not carry the original
                // exception.
                if (string.Compare(ex.Message, "Buffer cannot be null", true) == 0)
                {
                    throw new IOException("Unable to access email attachment files: \n" + Input.Attachments);
                }

                throw;
            }

            return Result;
        }
    }
}
