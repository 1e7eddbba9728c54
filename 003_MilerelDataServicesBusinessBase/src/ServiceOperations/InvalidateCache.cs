/*
 * Invalidates cached data in two ways: it always empties the in-process context cache, and, when
 * the Caching configuration enables file monitoring, it updates the last-write time of a
 * "<key>.cache" file in the monitored base folder for each requested key that is also listed as
 * monitored. A success output is returned only when every requested key led to a touched file. Any
 * exception inside the operation becomes a failure output that carries the stack trace. In every
 * other case the method returns null, so a null result means the keys were not all invalidated.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.IO;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Common.Helpers;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Logging;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class InvalidateCache : IServiceOperationManager
    {
        /// <summary>
        /// These are the section, setting and attribute names passed to the configuration lookup;
        /// each setting is read as Caching/&lt;setting&gt;/Value.
        /// </summary>
        private const string CACHING = "Caching";
        private const string FILE_MONITORING_ENABLED = "FileMonitoringEnabled";
        private const string VALUE = "Value";
        private const string NAME = "Name";
        private const string MONITORED_KEYS = "MonitoredKeys";
        private const string MONITORED_BASE_FOLDER_PATH = "MonitoredBaseFolder";
        /// <summary>
        /// This is appended to a monitored key to form its file name, so the key "Rates" maps to
        /// "&lt;MonitoredBaseFolder&gt;/Rates.cache".
        /// </summary>
        private const string DEFAULT_CACHE_FILE_EXTENSION = ".cache";
       
       private static Logger _logger = LogManager.GetCurrentClassLogger();

        #region IServiceOperationManager Members

        /// <summary>
        /// The state provider is not used. The context cache is cleared before the input is
        /// checked, so even a null entity or one of another type (which makes parameter null)
        /// empties it and then returns null.
        /// </summary>
        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            
            InvalidateCacheInput parameter = o as InvalidateCacheInput;
            InvalidateCacheOutput results = null;
            string serviceOperationName = GetType().Name;
            try
            {
                _logger.Debug(string.Format("Service Operation: {0} ENTRY", serviceOperationName));

                //Step A: Clear the Context Cache
                ContextCache.Clear();

                //Step B: Check if there is any input
                if (parameter != null
                    && parameter.KeysToInvalidate != null)
                {
                    _logger.Debug(string.Format("Input to Method Name:{0} determined as not null", serviceOperationName));
                    //Step B1: Check if File Monitoring is Enabled
                    _logger.Debug(string.Format("Getting the value of Config key {0}", FILE_MONITORING_ENABLED));
                    // Only a value that bool.TryParse reads as true, such as "True" in any case,
                    // enables file touching. A missing or unparsable value leaves the flag false
                    // and the result null.
                    string fileMonitoringEnabledValueStr = Utils.GetMilerelConfigValue(CACHING, FILE_MONITORING_ENABLED, VALUE);
                    bool fileMonitoringEnabledFlag = false;
                    if (bool.TryParse(fileMonitoringEnabledValueStr, out fileMonitoringEnabledFlag)
                        && fileMonitoringEnabledFlag == true)
                    {
                        _logger.Debug(string.Format("Found FileMonitoringFlag is {0}", fileMonitoringEnabledFlag));
                        //Step B2: If yes, Find the KeysToInvalidate that are eligible for invalidation

                        List<CacheKey> keysToInvalidate = parameter.KeysToInvalidate.ToList();
                        // An empty key list falls through to a null result rather than a success,
                        // even though there is nothing to invalidate.
                        if (keysToInvalidate != null
                            && keysToInvalidate.Count > 0)
                        {
                            _logger.Debug(string.Format("KeysToInvalidate count = {0}", keysToInvalidate.Count));
                            _logger.Debug("Getting Monitored Keys for FileMonitoring");
                            //Get the two comma separated values of Monitored Keys and Monitored Folder Path
                            string monitoredKeysValueStr = Utils.GetMilerelConfigValue(CACHING, MONITORED_KEYS, VALUE);
                            _logger.Debug(string.Format("Monitored Keys are {0}", monitoredKeysValueStr));
                            // Entries are split on commas only and are not trimmed, so "A, B"
                            // yields "A" and " B", and the second will not match a requested key
                            // "B".
                            string[] monitoredKeys = monitoredKeysValueStr.Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries);
                            var numberOfKeysInvalidated = 0;
                            if (monitoredKeys != null && monitoredKeys.Length > 0)
                            {
                                // This is read once per call. If it comes back null, Path.Combine
                                // throws and the outer catch reports failure.
                                var monitoredFolderPath = Utils.GetMilerelConfigValue(CACHING, MONITORED_BASE_FOLDER_PATH, VALUE);

                                foreach (var cacheKey in keysToInvalidate)
                                {
                                    var key = cacheKey.Key;
                                    // Matching against the monitored list ignores case. Blank keys
                                    // and unmonitored keys are skipped without being counted, and
                                    // one such key is enough to make the whole call return null.
                                    if (!string.IsNullOrWhiteSpace(key)
                                        && monitoredKeys.Contains(key, StringComparer.OrdinalIgnoreCase))
                                    {
                                        _logger.Debug(string.Format("Getting File Path for Monitored Key: {0}", key));
                                        //Step B3: Find the FilePath for each KeysToInvalidate that is eligible for invalidation
                                        var monitoredFile = Path.Combine(monitoredFolderPath, key + DEFAULT_CACHE_FILE_EXTENSION);
                                        if (!string.IsNullOrWhiteSpace(monitoredFile))
                                        {
                                            _logger.Debug(string.Format("Found Path for Monitored Key: {0} = {1}", key, monitoredFile));
                                            _logger.Debug(string.Format("Checking Path {0} for validity", monitoredFile));
                                            //Step B4: Check if the FilePath is valid
                                            if (File.Exists(monitoredFile))
                                            {
                                                _logger.Debug(string.Format("Path:{0} is valid", monitoredFile));
                                                // A first failure to set the write time is retried
                                                // once. If the retry also throws, that exception
                                                // escapes to the outer catch and the call reports
                                                // failure.
                                                try
                                                {
                                                    _logger.Debug(string.Format("Touching file:{0}", monitoredFile));
                                                    //Step B5: If yes, "Touch" the file
                                                    File.SetLastWriteTimeUtc(monitoredFile, DateTime.UtcNow);
                                                    _logger.Debug(string.Format("Touched file:{0}", monitoredFile));
                                                    // Each touch counts once, so a key requested twice
                                                    // and touched twice counts 2 against a list of 2.
                                                    numberOfKeysInvalidated += 1;
                                                }
                                                catch (Exception excep1)
                                                {
                                                    _logger.Debug(string.Format("Touching file:{0} once more", monitoredFile));
                                                    //Step B6: If exception occured, retry "Touching" the file
                                                    File.SetLastWriteTimeUtc(monitoredFile, DateTime.UtcNow);
                                                    _logger.Debug(string.Format("Touched file:{0}", monitoredFile));
                                                    numberOfKeysInvalidated += 1;
                                                }
                                            }
                                        }
                                    }
                                }
                                // Success needs one touch per requested key. With 3 requested keys
                                // of which 2 are monitored and have files, the count is 2, the
                                // check fails and results stays null.
                                if (keysToInvalidate.Count == numberOfKeysInvalidated)
                                {
                                    results = new InvalidateCacheOutput()
                                    {
                                        Success = true,
                                        ErrorMessage = string.Empty
                                    };
                                }
                            }//End of Step B2
                        }
                    }//End of StepB2.1
                }//End of StepB1.1
            }//End of StepB
            catch (Exception excep)
            {
                _logger.DebugException(string.Format("Error occured in Service Operation {0}", serviceOperationName), excep);
                // ErrorMessage carries the stack trace rather than the exception message.
                results = new InvalidateCacheOutput()
                {
                    Success = false,
                    ErrorMessage = excep.StackTrace
                };
            }
            _logger.Debug(string.Format("Service Operation:{0} EXIT", serviceOperationName));
            return results;
        }

        #endregion
    }
}
