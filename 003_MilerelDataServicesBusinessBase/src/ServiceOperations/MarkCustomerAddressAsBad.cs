/*
 * Marks one or more customer addresses as bad through the CALNENIX address collection. DoProcess
 * turns the request's Addresses into a filter with getSelectSQL, loads the matching
 * CustomerAddressDetails rows, calls MakeAddressBad on each, then stamps add/modify data from the
 * input and saves the whole collection. getSelectSQL relies on validateAddressAndGetSQL to build
 * one parenthesized clause per fully specified address and joins these clauses with OR. An empty
 * input, no usable address or no matching row ends in an exception, and any exception leaving
 * DoProcess is rethrown with the original exception's text appended.
 */
namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    using Milerel.DataServices.Business.Base.Helpers;
    using Milerel.DataServices.Common.Helpers;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.EF.Model.Base.DataModel;
    using Milerel.DataServices.Serialization;
    using Milerel.Logging;
    using Milerel.Persistence;
    using System;
    using System.Data.Objects.DataClasses;
    using CALNENIX.API.Core;
    using CALNENIX.API.CustomerInfo;
    using CALNENIX.API.MemberSecurity;
    using CALNENIX.Common;
    using CALNENIX.Enumerations;

    internal class MarkCustomerAddressAsBad : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            try
            {

                CustomerAddressesInput _input = (CustomerAddressesInput)o;
                GeneralBooleanOutput _output = new GeneralBooleanOutput();
                // Stays false unless Save is reached, and its value then comes from Save rather
                // than from the individual MakeAddressBad calls.
                _output.ReturnValue = false;
                CALNENIX.API.CustomerInfo.ICustomerAddressDetails _addresses = null;

                if (_input.Addresses == null || _input.Addresses.Count == 0)
                {
                    _logger.Error("no address found in the input aborting MarkCustomerAddressAsBad service operation.");
                    throw ValidationHelpers.CreateException("no address found in the input aborting MarkCustomerAddressAsBad service operation.");
                }


                // The collection is always taken for the configured default organization and
                // organization unit, not for anything carried in the input.
                _addresses = (CALNENIX.API.CustomerInfo.ICustomerAddressDetails)CALNENIX.Global.GetCollection(ConfigHelper.DefaultOrganizationId,
                                                                ConfigHelper.DefaultOrganizationUnitId,
                                                                NamespaceEnum.CustomerInfo,
                                                                "CustomerAddressDetails");

                // getSelectSQL throws when no address yields a clause, so Fill is only reached
                // with a non-empty filter.
                _addresses.Filter.Add(new FilterItem(getSelectSQL(_input.Addresses)));
                _addresses.Fill();

                // Addresses that passed validation but match no row are not reported one by one;
                // the call fails only if none of them matched.
                if (_addresses.Count == 0)
                {
                    _logger.Error("Error encountered while marking customer adddress as bad. Could not find address.");
                    throw ValidationHelpers.CreateException("Error encountered while marking customer adddress as bad. Could not find address.");
                }

                foreach (ICustomerAddressDetail address in _addresses)
                {
                    // A failed MakeAddressBad is only logged, so the loop goes on and Save below
                    // still persists whatever the other addresses changed.
                    if (!address.MakeAddressBad())
                    {
                        _logger.Warn("Error encountered while marking customer adddress as bad. Could not mark address as bad. Address ID:{0}", address.CustomerAddressId.ToString());
                    }
                }

                // Must run before Save so that the add/modify details from the input are on the
                // rows when they are written.
                AddModOperHelper.SetAddModOper(_addresses, _input);
                _output.ReturnValue = _addresses.Save();
                _output.operationResult = true;
                return _output;
            }
            catch (Exception e)
            {
                // This also catches the validation exceptions thrown above, so callers see them
                // wrapped a second time with the full inner exception text.
                throw ValidationHelpers.CreateException("Error encountered while marking customer adddress as bad." + e.ToString());
            }
        }

        /// <summary>
        /// creating sql string for address details query.
        /// </summary>
        /// <param name="addresses"></param>
        /// <returns></returns>
        private string getSelectSQL(EntityCollection<MobileDeleteAddressInput> addresses)
        {
            string _selectSQLString = string.Empty;
            string _addreessSQLString = string.Empty;

            // Addresses that fail validation are skipped, not fatal; for example, if the second of
            // three is incomplete, the filter becomes "clause1 OR clause3".
            if (addresses != null && addresses.Count > 0)
            {
                foreach (MobileDeleteAddressInput item in addresses)
                {
                    _addreessSQLString = validateAddressAndGetSQL(item);
                    if (!string.IsNullOrEmpty(_addreessSQLString))
                    {
                        // The OR separator is added only once a clause already exists, so neither
                        // a leading nor a trailing OR can appear.
                        if (!string.IsNullOrEmpty(_selectSQLString))
                        {
                            _selectSQLString += " OR ";
                        }

                        _selectSQLString += _addreessSQLString;
                    }
                }
            }

            if (string.IsNullOrEmpty(_selectSQLString))
            {
                _logger.Error("Error encountered marking customer adddress as bad. Could not find addresses.");
                throw ValidationHelpers.CreateException("Error encountered marking customer adddress as bad. Could not find addresses.");
            }

            return _selectSQLString;
        }

        private string validateAddressAndGetSQL(MobileDeleteAddressInput address)
        {
            string _sqlStirng = string.Empty;
            bool _gotErrors = false;

            if (string.IsNullOrEmpty(address.MasterCustomerID))
            {
                _logger.Warn("Error encountered while marking customer adddress as bad. Master cusomter ID is empty.");
                _gotErrors = true;
            }
            else
            {
                // The opening parenthesis is written only here and the closing one only with the
                // address ID, so a clause is balanced only when all four fields are present, which
                // is the only case that returns it.
                _sqlStirng += " ( MASTER_CUSTOMER_ID = " + CALNENIX.Common.Functions.QuoteString(address.MasterCustomerID);
            }

            if (!address.SubCustomerID.HasValue)
            {
                _logger.Warn("Error encountered while marking customer adddress as bad. Sub cusomter ID is empty.");
                _gotErrors = true;
            }
            else
            {
                // Unlike the master customer ID and address type, the numeric IDs are not passed
                // through QuoteString.
                _sqlStirng += " AND SUB_CUSTOMER_ID = " + address.SubCustomerID.ToString();
            }

            if (string.IsNullOrEmpty(address.AddressType))
            {
                _logger.Warn("Error encountered while marking customer adddress as bad. Address Type is empty.");
                _gotErrors = true;
            }
            else
            {
                _sqlStirng += " AND ADDRESS_TYPE_CODE = " + CALNENIX.Common.Functions.QuoteString(address.AddressType);
            }

            if (!address.AddressId.HasValue)
            {
                _logger.Warn("Error encountered while marking customer adddress as bad. Address ID is empty.");
                _gotErrors = true;
            }
            else
            {
                _sqlStirng += " AND CUS_ADDRESS_ID = " + address.AddressId.ToString() + " )";
            }

            // A single missing field discards the whole clause; each missing field is still logged
            // so that all problems with the address show up together.
            if (_gotErrors)
            {
                return string.Empty;
            }

            return _sqlStirng;
        }

    }
}
