#region Using Directives

using System;
using System.Collections.Generic;
using System.Diagnostics.CodeAnalysis;
using System.IO;
using System.Linq;
using System.Runtime.CompilerServices;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Base;
using Milerel.DataServices.Common.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Settings;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using Milerel.Persistence;

#endregion

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Touches monitored cache files so that file watchers see the change and reload. Success is
    /// reported only when every requested key matched a monitored key and its file existed.
    /// </summary>
    internal class InvalidateCache : IServiceOperationManager
    {
        #region Constants

        /// <summary>
        /// Constant to hold Caching
        /// </summary>
        private const string CACHING = "Caching";

        /// <summary>
        /// Constant to hold FileMonitoringEnabled
        /// </summary>
        private const string FILE_MONITORING_ENABLED = "FileMonitoringEnabled";

        /// <summary>
        /// Constant to hold Value
        /// </summary>
        private const string VALUE = "Value";

        /// <summary>
        /// Constant to hold Name
        /// </summary>
        private const string NAME = "Name";

        /// <summary>
        /// Constant to hold MonitoredKeys
        /// </summary>
        private const string MONITORED_KEYS = "MonitoredKeys";

        /// <summary>
        /// Constant to hold MonitoredBaseFolder
        /// </summary>
        private const string MONITORED_BASE_FOLDER_PATH = "MonitoredBaseFolder";

        /// <summary>
        /// Constant to hold the default cache file extension
        /// </summary>
        private const string DEFAULT_CACHE_FILE_EXTENSION = ".cache";

        #endregion

        #region Private Members

        private static Logger _logger = LogManager.GetCurrentClassLogger();

        #endregion

        #region IServiceOperationManager

        /// <summary>
        /// Implementation of interface IServiceOperationManager's method DoProcess
        /// </summary>
        /// <param name="StateMgr"></param>
        /// <param name="o"></param>
        /// <returns></returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            InvalidateCacheInput input = o as InvalidateCacheInput;

            // Stays null unless every key was touched or an exception occurred, so a disabled
            // feature, empty keys or a partial match all return null, not a false result.
            InvalidateCacheOutput output = null;

            string serviceOperationName = GetType().Name;

            try
            {
                _logger.Debug(string.Format("Service Operation: {0} ENTRY", serviceOperationName));

                //Before proceeding we need to clear entire context cache
                ContextCache.Clear();

                if (input != null && input.KeysToInvalidate != null)
                {
                    _logger.Debug(string.Format("Input to Method Name:{0} determined as not null", serviceOperationName));

                    //First get the status whether Plugin is enabled for Cache File monitoring

                    _logger.Debug(string.Format("Getting the value of Config key {0}", FILE_MONITORING_ENABLED));
                    string strFlag = Utils.GetMilerelConfigValue(CACHING, FILE_MONITORING_ENABLED, VALUE);

                    bool flag = false;
                    // A missing or unparsable setting counts as disabled.
                    if (bool.TryParse(strFlag, out flag))
                    {
                        if (flag)
                        {
                            /******
                             * So if the flag for the FileMonitoringPlugin extension is true we 
                             * proceed with looking for Caching_MonitoredKeys in the ExtensionSettings, 
                             * if that is successfully retrieved we go ahead and fetch the 
                             * Caching_MonitoredBaseFolder in the ExtensionSettings, once these two settings are 
                             * available we now derive the path to the Cache File and touch it.
                             * Process of touching a cache file will result into its Last Updated datetime changed
                             * to current date and time in UTC. When this File is touched on the DataServices Server, 
                             * it also gets touched of the plugin Web Server.
                             * **/

                            _logger.Debug(string.Format("Found FileMonitoringFlag is {0}", flag));

                            List<CacheKey> lstOfCacheKeys = input.KeysToInvalidate.ToList();

                            if (lstOfCacheKeys != null && lstOfCacheKeys.Count > 0)
                            {
                                _logger.Debug(string.Format("KeysToInvalidate count = {0}", lstOfCacheKeys.Count));
                                _logger.Debug("Getting Monitored Keys for FileMonitoring");

                                string strMonitoredKeys = Utils.GetMilerelConfigValue(CACHING, MONITORED_KEYS, VALUE);

                                _logger.Debug(string.Format("Monitored Keys are {0}", strMonitoredKeys));

                                // A null MonitoredKeys setting would throw here, and the catch
                                // reports it as a failed result.
                                var monitoredKeys = strMonitoredKeys.Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries);

                                int touchedCount = 0;

                                if (monitoredKeys != null && monitoredKeys.Length > 0)
                                {
                                    string monitoredBaseFolder = Utils.GetMilerelConfigValue(CACHING, MONITORED_BASE_FOLDER_PATH, VALUE);

                                    foreach (CacheKey key in lstOfCacheKeys)
                                    {
                                        var cacheKeyValue = key.Key;
                                        // Matching ignores case, so "Products" matches a monitored
                                        // key of "products". Keys that are blank or not monitored
                                        // are skipped and leave touchedCount short.
                                        if (!string.IsNullOrWhiteSpace(cacheKeyValue) && monitoredKeys.Contains(cacheKeyValue, StringComparer.OrdinalIgnoreCase))
                                        {
                                            _logger.Debug(string.Format("Getting File Path for Monitored Key: {0}", cacheKeyValue));

                                            //Form the path to File to be touched, based on the Monitored Base Folder, 
                                            //Caching folder inside it will be common for both caching plugins
                                            string filePath = Path.Combine(monitoredBaseFolder, cacheKeyValue + DEFAULT_CACHE_FILE_EXTENSION);

                                            if (!string.IsNullOrWhiteSpace(filePath))
                                            {
                                                _logger.Debug(string.Format("Found Path for Monitored Key: {0} = {1}", cacheKeyValue, filePath));

                                                _logger.Debug(string.Format("Checking Path {0} for validity", filePath));

                                                // A missing file is skipped without error, but it
                                                // keeps the count below the input count.
                                                if (File.Exists(filePath))
                                                {
                                                    _logger.Debug(string.Format("Path:{0} is valid", filePath));

                                                    /************
                                                         * So now we have File fetched from path captured of the monitored keys, 
                                                         * going ahead to touch this file, 
                                                         * Process of touching a cache file will result into its Last Updated datetime changed
                                                         * to current date and time in UTC. When this File is touched on the DataServices Server, 
                                                         * it also gets touched of the plugin Web Server.
                                                        */

                                                    //Lets try touching it twice as workaround to MVC issues.
                                                    try
                                                    {
                                                        _logger.Debug(string.Format("Touching file:{0}", filePath));
                                                        // Setting LastWriteTimeUtc to now is what watchers
                                                        // detect as a change.
                                                        File.SetLastWriteTimeUtc(filePath, DateTime.UtcNow);
                                                        _logger.Debug(string.Format("Touched file:{0}", filePath));
                                                    }
                                                    catch (Exception)
                                                    {
                                                        //What we are doing here so to avoid Sharing Violations Exceptions in DS API
                                                        _logger.Debug(string.Format("Touching file:{0} once more", filePath));
                                                        // The second attempt is not wrapped, so if it also
                                                        // fails the outer catch returns Success = false.
                                                        File.SetLastWriteTimeUtc(filePath, DateTime.UtcNow);
                                                        _logger.Debug(string.Format("Touched file:{0}", filePath));
                                                    }
                                                    touchedCount++;
                                                }
                                            }
                                        }
                                    }

                                    /**
                                    * So we would want the number of Matching touched Count to be the same as requested List of Input to this 
                                    * Service Operation Keys to Invalidate 
                                    * **/
                                    if (lstOfCacheKeys.Count == touchedCount)
                                    {
                                        output = new InvalidateCacheOutput()
                                        {
                                            Success = true,
                                            ErrorMessage = string.Empty
                                        };
                                    }
                                }
                            }
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                _logger.DebugException(string.Format("Error occured in Service Operation {0}", serviceOperationName), ex);
                output = new InvalidateCacheOutput()
                {
                    Success = false,
                    ErrorMessage = ex.StackTrace
                };
            }

            _logger.Debug(string.Format("Service Operation:{0} EXIT", serviceOperationName));

            return output;
        }
        #endregion
    }
}
