/*
 * Marks one or more customer addresses as bad. DoProcess checks that addresses were supplied and
 * builds an OR-joined filter from getSelectSQL, which uses validateAddressAndGetSQL for each
 * address. It then loads the matching CustomerAddressDetails for the default organization, calls
 * MakeAddressBad on each, stamps add/mod data and saves. Every exception, including the method's
 * own validation ones, is rethrown as a new validation exception with a prefixed message.
 */
#region Using Directives

using System;
using System.Data.Objects.DataClasses;
using System.Runtime.CompilerServices;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using CALNENIX;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.Error;
using CALNENIX.Common;
using CALNENIX.Enumerations;
using CALNENIX.Interfaces;


#endregion

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    /// <summary>
    /// Class to manage the service operation
    /// </summary>
    internal class MarkCustomerAddressAsBad : IServiceOperationManager
    {
        #region Private Members

        /// <summary>
        /// One logger shared by all instances, used for the errors and per-address warnings below.
        /// </summary>
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        #endregion

        #region IServiceOperationManager Members

        /// <summary>
        /// Implementation of interface IServiceOperationManager's method DoProcess
        /// </summary>
        /// <param name="StateMgr"></param>
        /// <param name="o"></param>
        /// <returns></returns>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // The validation exceptions thrown inside this try are also caught, so callers see
            // their text nested inside the outer prefixed message.
            try
            {
                // A direct cast, so a wrong input type throws inside the try and is wrapped like
                // any other failure.
                var input = (CustomerAddressesInput)o;
                var output = new GeneralBooleanOutput();
                ICustomerAddressDetails businessObjectCollection = null;
                output.ReturnValue = false;

                if (input.Addresses == null || input.Addresses.Count == 0)
                {
                    _logger.Error("no address found in the input aborting MarkCustomerAddressAsBad service operation.");
                    throw ValidationHelpers.CreateException("no address found in the input aborting MarkCustomerAddressAsBad service operation.");
                }
                
                // The collection is always created for ConfigHelper's default organization and
                // unit, not values taken from the input.
                businessObjectCollection = (ICustomerAddressDetails)Global.GetCollection(ConfigHelper.DefaultOrganizationId, ConfigHelper.DefaultOrganizationUnitId, NamespaceEnum.CustomerInfo, "CustomerAddressDetails");
                // getSelectSQL throws when no address passes validation, so Fill only runs with a
                // non-empty filter.
                businessObjectCollection.Filter.Add(new FilterItem(getSelectSQL(input.Addresses)));
                businessObjectCollection.Fill();

                if (businessObjectCollection.Count == 0)
                {
                    _logger.Error("Error encountered while marking customer adddress as bad. Could not find address.");
                    throw ValidationHelpers.CreateException("Error encountered while marking customer adddress as bad. Could not find address.");
                }

                foreach (ICustomerAddressDetail detail in businessObjectCollection)
                {
                    // A failed MakeAddressBad is only logged. The loop continues, and the
                    // collection is still saved with whatever changes succeeded.
                    if (!detail.MakeAddressBad())
                    {
                        _logger.Warn("Error encountered while marking customer adddress as bad. Could not mark address as bad. Address ID:{0}",detail.CustomerAddressId.ToString());
                    }
                }

                // Add/mod data is stamped before Save so it is included in the saved rows.
                AddModOperHelper.SetAddModOper(businessObjectCollection, input);
                // ReturnValue carries Save's result, while operationResult is set true whenever
                // execution reaches this point, even if Save returned false.
                output.ReturnValue = businessObjectCollection.Save();
                output.operationResult = true;

                return output;
            }
            catch (Exception e)
            {
                throw ValidationHelpers.CreateException("Error encountered while marking customer adddress as bad." + e.ToString());
            }
        }

        /// <summary>
        /// Joins the clause for each valid address with " OR ", so one Fill loads every requested
        /// address. Addresses that fail validation are skipped with only a warning. For two valid
        /// addresses the result is "( ... ) OR ( ... )".
        /// </summary>
        private string getSelectSQL(EntityCollection<MobileDeleteAddressInput> addresses)
        {
            string strSql = string.Empty; 
            string strsubSql = string.Empty; 
            
            if (addresses != null && addresses.Count > 0)
            {
                foreach (MobileDeleteAddressInput address in addresses)
                {
                    strsubSql=validateAddressAndGetSQL(address);
                    if (!string.IsNullOrEmpty(strsubSql))
                    {
                        if(!string.IsNullOrEmpty(strSql))
                        {
                            strSql += " OR ";
                        }
                        strSql += strsubSql;
                    }
                }
            }

            // Throws when no address produced a clause, either because the list was empty or
            // because every entry was incomplete.
            if (string.IsNullOrEmpty(strSql))
            {
                _logger.Error("Error encountered marking customer adddress as bad. Could not find addresses.");
                throw ValidationHelpers.CreateException("Error encountered marking customer adddress as bad. Could not find addresses.");
            }

            return strSql;
        }

        /// <summary>
        /// Builds one parenthesized AND clause for an address. The opening parenthesis comes with
        /// the master id and the closing one with the address id, so only a fully built clause is
        /// balanced. For ids "000123"/0, type "HOME" and address id 55 it yields " (
        /// MASTER_CUSTOMER_ID = &lt;quoted 000123&gt; AND SUB_CUSTOMER_ID = 0 AND ADDRESS_TYPE_CODE
        /// = &lt;quoted HOME&gt; AND CUS_ADDRESS_ID = 55 )".
        /// </summary>
        private string validateAddressAndGetSQL(MobileDeleteAddressInput address)
        {
            string strSql = string.Empty; 
            // All four checks run even after one fails, so every missing field gets its own
            // warning before the clause is discarded.
            bool bIsInError = false;
            if (string.IsNullOrEmpty(address.MasterCustomerID))
            {
                _logger.Warn("Error encountered while marking customer adddress as bad. Master cusomter ID is empty.");
                bIsInError = true;
            }else
            {
                strSql += " ( MASTER_CUSTOMER_ID = " + Functions.QuoteString(address.MasterCustomerID);
            }

            if (!address.SubCustomerID.HasValue)
            {
                _logger.Warn("Error encountered while marking customer adddress as bad. Sub cusomter ID is empty.");
                bIsInError = true;
            }else
            {
                strSql += " AND SUB_CUSTOMER_ID = " + address.SubCustomerID.ToString();
            }

            if(string.IsNullOrEmpty(address.AddressType))
            {
                _logger.Warn("Error encountered while marking customer adddress as bad. Address Type is empty.");
                bIsInError = true;
            }else
            {
                strSql += " AND ADDRESS_TYPE_CODE = " + Functions.QuoteString(address.AddressType);
            }

            if(!address.AddressId.HasValue)
            {
                _logger.Warn("Error encountered while marking customer adddress as bad. Address ID is empty.");
                bIsInError = true;
            }else
            {
                strSql += " AND CUS_ADDRESS_ID = " + address.AddressId.ToString() + " )";
            }

            // Any missing field discards the partly built clause and returns an empty string,
            // which getSelectSQL skips.
            if (bIsInError)
                return string.Empty;
            else
                return strSql;
        }
        #endregion
    }
}
