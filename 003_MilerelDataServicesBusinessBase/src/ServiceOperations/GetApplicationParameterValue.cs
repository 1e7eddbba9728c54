/*
 * Reads one property of the current ApplicationRuntimeParameters by reflection and returns its
 * value as a string. The property name arrives in the ReturnValue field of a GeneralStringOutput
 * that serves as the input. An empty name, an unknown name or any error during lookup is logged
 * and yields an empty string, so callers cannot tell a missing parameter from an empty value.
 */
using System;
using System.Reflection;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;

using Milerel.Persistence;
using System.Data.Services;
using Milerel.Logging;
using Milerel.DataServices.Business.Base.Helpers;
using CALNENIX.API.Core;
using CALNENIX;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class GetApplicationParameterValue : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // A direct cast: a null input passes through and leads to the empty-name branch, but a
            // wrong type throws before the try.
            GeneralStringOutput opInput = (GeneralStringOutput)o;

            string propertyName = string.Empty;
            string returnValue = string.Empty;

            if (opInput != null)
            {
                propertyName = opInput.ReturnValue;
            }

            try
            {
                if (!string.IsNullOrEmpty(propertyName))
                {
                    _logger.Debug(String.Format("Service Operation: {0} ENTRY", propertyName));

                    // GetProperty is case-sensitive and returns null for a name that is not a
                    // public property. The GetValue call below then throws, the catch logs it, and
                    // the result is an empty string.
                    PropertyInfo property = typeof(ApplicationRuntimeParameters).GetProperty(propertyName);

                    _logger.Debug(String.Format("Parameter property :{0} found.", propertyName));

                    object value = property.GetValue(CALNENIX.Global.CurrentMilerelDataContext.ApplicationRuntimeParameters, null);
                    // Convert.ToString uses the value's own formatting, so an int 5 becomes "5". A
                    // null value leaves the empty default in place.
                    if (value != null)
                        returnValue = Convert.ToString(value);


                    _logger.Debug(String.Format("Got parameter value for Parameter property{0}", propertyName));
                }
                else
                {
                    _logger.Debug(String.Format("Service Operation GetApplicationParameterValue failed as no property name is passed to it."));
                }
            }
            catch (System.Exception ex)
            {
                _logger.DebugException(String.Format("Error occured in getting parameter value  {0} and stack trace is", propertyName, ex.StackTrace), ex);
            }


            GeneralStringOutput op = new GeneralStringOutput { ReturnValue = string.IsNullOrEmpty(returnValue) ? string.Empty : returnValue };

            return op;
        }
    }
}
