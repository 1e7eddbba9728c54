/*
 * Reads one named property of ApplicationRuntimeParameters through reflection, using the name
 * taken from the input's ReturnValue and the instance from the current data context. The value
 * comes back as a string in a GeneralStringOutput. A blank name, a null value or any exception
 * during lookup yields an empty ReturnValue instead of an error.
 */
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using CALNENIX;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class GetApplicationParameterValue : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // This direct cast throws for a wrong input type outside the try block, while a null
            // input passes and leaves the name empty.
            GeneralStringOutput input = (GeneralStringOutput)o;
            string appRuntimeParamValue = string.Empty;
            string appRuntimepropName = string.Empty;
            if (input != null)
            {
                appRuntimepropName = input.ReturnValue;
            }
            try
            {
                if (!string.IsNullOrEmpty(appRuntimepropName))
                {
                    _logger.Debug(string.Format("Service Operation: {0} ENTRY", appRuntimepropName));

                    // GetProperty matches public properties by exact, case-sensitive name. An
                    // unknown name returns null, the GetValue call then throws, and the catch
                    // turns that into an empty result.
                    System.Reflection.PropertyInfo applicationRuntimeParameterPropInfo = typeof(CALNENIX.API.Core.ApplicationRuntimeParameters).GetProperty(appRuntimepropName);
                    _logger.Debug(string.Format("Parameter property :{0} found.", appRuntimepropName));

                    // The null argument is the index list, which suits a non-indexed property.
                    object appParamValObj = applicationRuntimeParameterPropInfo.GetValue(CALNENIX.Global.CurrentMilerelDataContext.ApplicationRuntimeParameters, null);
                    if (appParamValObj != null)
                    {
                        appRuntimeParamValue = Convert.ToString(appParamValObj);
                    }

                    _logger.Debug(string.Format("Got parameter value for Parameter property{0}", appRuntimepropName));
                }
				else
				{
					_logger.Debug("Service Operation GetApplicationParameterValue failed as no property name is passed to it.");
				}
            }
            catch (Exception ex)
            {
                // The error is only logged at debug level and is not rethrown.
                _logger.DebugException(string.Format("Error occured in getting parameter value  {0} and stack trace is {1}", appRuntimepropName, ex.StackTrace), ex);
            }
            // ReturnValue is never null; it is either the converted value or string.Empty.
            return new GeneralStringOutput { ReturnValue = string.IsNullOrEmpty(appRuntimeParamValue) ? string.Empty : appRuntimeParamValue };
        }
    }
}
