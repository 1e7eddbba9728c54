/*
 * Answers whether a cache entry needs refreshing by invoking a non-public static method on
 * CALNENIX.CacheLoader through reflection with the requested key. The output starts as successful
 * with RefreshNeeded false, and RefreshNeeded changes only when the input has a non-blank key and
 * the method exists and returns a non-null value. Any exception is logged and replaced by an
 * output with Success false and the stack trace as its error message, so DoProcess reports
 * failures through the output instead of throwing.
 */
using System;
using System.Reflection;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Serialization;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Reports whether a cache item needs refreshing by calling a non-public static method of
    /// CALNENIX.CacheLoader through reflection.
    /// </summary>
    internal class GetCacheStatus : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        private const string CACHING = "Caching";
        private const string FILE_MONITORING_ENABLED = "FileMonitoringEnabled";
        private const string VALUE = "Value";
        private const string MONITORED_KEYS = "MonitoredKeys";
        private const string PATH = "Path";


        /// <summary>
        /// Do Process
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // The as cast yields null for an input of another type, which then produces a
            // successful output with RefreshNeeded false rather than an exception.
            GetCacheStatusInput input = o as GetCacheStatusInput;
            GetCacheStatusOutput output = null;

            var methodName = GetType().Name;

            try
            {
                _logger.Debug($"Service Operation: {methodName} ENTRY");

                output = new GetCacheStatusOutput { ErrorMessage = string.Empty, Success = true };
                #region GetCacheStatus
                if (input != null && !string.IsNullOrWhiteSpace(input.CacheItemKey))
                {
                    _logger.Debug($"Input to Method Name:{methodName} determined as not null");
                    bool result = false;
                    _logger.Debug($"Does the CacheItem:{input.CacheItemKey} need a refresh?");
                    // The lookup is by name alone, and Invoke passes exactly one argument, the
                    // key; if the found method's parameters don't accept that, Invoke throws and
                    // the catch reports Success false.
                    MethodInfo method = typeof(CALNENIX.CacheLoader).GetMethod("GetCacheItemRefreshRequiredStatus", BindingFlags.NonPublic | BindingFlags.Static);
                    if (method != null)
                    {
                        object Outcome = method.Invoke(null, new object[] { input.CacheItemKey });
                        if (Outcome != null)
                        {
                            // Convert.ToBoolean turns the boxed return value into a bool; a value
                            // it cannot convert throws and ends in the catch.
                            result = Convert.ToBoolean(Outcome);
                        }
                    }
                    else
                    {
                        _logger.Debug("Method GetCacheItemRefreshRequiredStatus not found in CacheLoader");
                    }
                    _logger.Debug($"CacheItem:{input.CacheItemKey} RefreshRequired:{result}");
                    output.RefreshNeeded = result;
                }
                #endregion GetCacheStatus
            }
            catch (Exception e)
            {
                _logger.DebugException($"Error occured in Service Operation {methodName}", e);
                // The error message carries the stack trace, not the exception message.
                output = new GetCacheStatusOutput { Success = false, RefreshNeeded = false, ErrorMessage = e.StackTrace };
            }

            _logger.Debug($"Service Operation:{methodName} EXIT");

            return output;
        }
    }
}
