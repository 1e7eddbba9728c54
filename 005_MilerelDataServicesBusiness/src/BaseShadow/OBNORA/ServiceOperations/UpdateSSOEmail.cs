using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using System;
using System.Linq;
using System.Text;
using Milerel.Logging;
using Milerel.DataServices.Serialization;
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Class: UpdateSSOEmail
    /// Description:
    /// This class provides a method to update email address for a sso user
    /// </summary>
    internal class UpdateSSOEmail : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// This methods takes input parameters to update username (email) for sso user
        /// </summary>
        /// <param name="StateMgr">StateProvider for DataBase based session state</param>
        /// <param name="o">A schema instance of type EF.Model.DataModel.UpdateSSOEmailInput with values for input parameters.</param>
        /// <returns>operationResult true for successful execution of application logic</returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            UpdateSSOEmailInput input = null;
            UpdateSSOEmailOutput result = null;
            Milerel.DataServices.Business.Base.MilerelSSO.SSOCustomerUpdateResult output = null;
            try
            {
                input = (UpdateSSOEmailInput)o;

                //call sso client to update customer email
                output = SvcSSOClient.Current.SSOCustomerUpdateEmailbyUsername(input.VendorUsername, input.VendorPassword, input.CustomerEmailAddress, input.UserName);
                result = new UpdateSSOEmailOutput();
                if (output.IsNull())
                {
                    result.IsUpdated = false;
                    result.Message = "Email address update operation failed";
                }
                else
                {
                    if (!output.Errors.IsNull() && output.Errors.Length > 0)
                    {
                        StringBuilder sb = new StringBuilder();

                        output.Errors.ToList<string>().ForEach(msg => { sb.Append(msg + "|"); });
                        result.Message = sb.ToString();
                    }
                    result.IsUpdated = output.Result;
                }
            }
            catch (Exception ex)
            {
                _logger.Error("Input Parameter : " + Environment.NewLine + (input.IsNull() ? "" : input.UserName.ToSerializedXml()));
                _logger.ErrorException("Exception thrown inside UpdateSSOEmail.DoProcess - " + ex.Message, ex);
                throw Milerel.DataServices.Business.Base.Helpers.ValidationHelpers.CreateException("Exception thrown while updating SSO email address");
            }
            result.operationResult = true;
            return result;
        }
    }
}
