/*
 * Reports whether one cache item needs a refresh by calling CacheLoader's non-public static
 * GetCacheItemRefreshRequiredStatus through reflection with the requested key. The output starts
 * as a success. It keeps RefreshNeeded unset when the input or key is missing. If anything throws,
 * it is replaced by a failed output that carries the exception's stack trace.
 */
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using System;
using System.Reflection;
using CALNENIX.API.Core;
using CALNENIX;
using static CALNENIX.Global;
using Milerel.Logging;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    class GetCacheStatus : IServiceOperationManager
    {

        #region Private

        private static Logger _logger = LogManager.GetCurrentClassLogger();

        private const string CACHING = "Caching";
        private const string FILE_MONITORING_ENABLED = "FileMonitoringEnabled";
        private const string VALUE = "Value";
        private const string MONITORED_KEYS = "MonitoredKeys";
        private const string PATH = "Path";
        #endregion

        #region Methods

        #region Public

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // Uses "as", so an input of another type becomes null and is treated like a missing
            // key instead of raising a cast exception.
            var getCacheInput = o as GetCacheStatusInput;
            GetCacheStatusOutput getCacheOutput = null;
            // We return an Output stating status is unavailable (e.g. RefreshNeeded false)

            string MethodName = this.GetType().Name;

            try
            {
                _logger.Debug(string.Format("Service Operation: {0} ENTRY", MethodName));
                // Created before the key check, so a null input or a blank key still returns
                // Success true with an empty ErrorMessage.
                getCacheOutput = new GetCacheStatusOutput { ErrorMessage = string.Empty, Success = true };

                // Validate Input, do not even attempt if empty
                if (getCacheInput != null && !string.IsNullOrWhiteSpace(getCacheInput.CacheItemKey))
                {
                    _logger.Debug(string.Format("Input to Method Name:{0} determined as not null", MethodName));
                    var RefreshNeededStatus = false;
                    _logger.Debug(string.Format("Does the CacheItem:{0} need a refresh?", getCacheInput.CacheItemKey));
                    // Static | NonPublic matches only a non-public static method; if none is
                    // found, null comes back and RefreshNeeded stays false.
                    var refreshCheckMethod = typeof(CacheLoader).GetMethod("GetCacheItemRefreshRequiredStatus", BindingFlags.Static | BindingFlags.NonPublic);
                    if (refreshCheckMethod != null)
                    {
                        // Invoked with a null target because the method is static; an exception
                        // raised inside it surfaces from Invoke and is handled by the catch below.
                        var refreshCheckResult = refreshCheckMethod.Invoke(null, new object[] { getCacheInput.CacheItemKey });
                        if (refreshCheckResult != null)
                        {
                            // Convert.ToBoolean turns the returned object into the flag; a null
                            // result keeps the initial false.
                            RefreshNeededStatus = Convert.ToBoolean(refreshCheckResult);
                        }
                    }
                    else
                    {
                        _logger.Debug("Method GetCacheItemRefreshRequiredStatus not found in CacheLoader");
                    }
                    _logger.Debug(string.Format("CacheItem:{0} RefreshRequired:{1}", getCacheInput.CacheItemKey, RefreshNeededStatus));
                    getCacheOutput.RefreshNeeded = RefreshNeededStatus;
                }
            }
            catch (Exception ex) // Debug so that we are not polluting External production logs
            {
                _logger.DebugException(string.Format("Error occured in Service Operation {0}", MethodName), ex);
                // Replaces the earlier output entirely, so a failure reports RefreshNeeded false
                // even if a value had already been computed.
                getCacheOutput = new GetCacheStatusOutput { Success = false, RefreshNeeded = false, ErrorMessage = ex.StackTrace };
            }
            _logger.Debug(string.Format("Service Operation:{0} EXIT", MethodName));
            return getCacheOutput;
        }

        #endregion
        #endregion
    }
}
