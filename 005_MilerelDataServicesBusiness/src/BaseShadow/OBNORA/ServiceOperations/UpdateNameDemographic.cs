/*
 * Applies a partial update of name and demographic fields to one customer found by master and sub
 * customer id. Each input property that is null leaves the stored value alone. Any non-null value
 * overwrites it, including an empty string. After the fields are copied, the add/modify audit
 * fields are stamped and the collection is saved. A failed save throws the validation issues, a
 * missing customer throws a runtime exception, and success returns the customer's ids with
 * operationResult set.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.Persistence;
using CALNENIX;
using CALNENIX.API;
using CALNENIX.API.CustomerInfo;
using CALNENIX.Enumerations;

using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Enums;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.AppCode;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class UpdateNameDemographic : IServiceOperationManager
    {
        #region IServiceOperationManager Members

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            UpdateNameDemographicInput input = (UpdateNameDemographicInput) o;
            SaveCustomerOutput saveCustomerOutput = new SaveCustomerOutput();

            // Casting a null entity yields null, so this check also covers a null argument.
            if (input == null)
            {
                throw new RuntimeException("Customer name and demographic input is empty");
            }

            #region Validations

            // Only the master id is required; the sub customer id is passed to Fill without a
            // check.
            if (input.MasterCustomerId == null)
            {
                throw new RuntimeException("Customer number is empty");
            }

            #endregion

            //create the customer collection
            string organizationId = ConfigHelper.DefaultOrganizationId;
            string organizationUnitId = ConfigHelper.DefaultOrganizationUnitId;
            // The collection is created with the configured default organization and unit.
            var customers = (ICustomers)Global.GetCollection(organizationId, organizationUnitId, NamespaceEnum.ICustomer, "Customers");
            
            //fill customer via master and sub customer ids
            customers.Fill(input.MasterCustomerId, input.SubCustomerId);
            
            // When no customer matches, nothing is saved and an exception is thrown.
            if (customers.Count > 0)
            {
                if (input.BirthDate != null)
                {
                    // BirthDate is nullable on the input, so its Value is copied only after the
                    // null check.
                    customers[0].BirthDate = input.BirthDate.Value;
                }

                if (input.CurrencyCode != null)
                {
                    // The code is written onto the customer's existing currency object rather than
                    // replacing that object.
                    customers[0].CurrencyCode.Code = input.CurrencyCode;
                }

                if (input.EthnicityCode != null)
                {
                    // Coded fields such as ethnicity, gender, job function and name prefix or
                    // suffix are set through their string properties.
                    customers[0].EthnicityCodeString = input.EthnicityCode;
                }

                if (input.FirstName != null)
                {
                    customers[0].FirstName = input.FirstName;
                }

                if (input.GenderCode != null)
                {
                    customers[0].GenderCodeString = input.GenderCode;
                }

                if (input.JobFunctionCode != null)
                {
                    customers[0].JobFunctionCodeString = input.JobFunctionCode;
                }

                if (input.LastName != null)
                {
                    customers[0].LastName = input.LastName;
                }

                if (input.MiddleName != null)
                {
                    customers[0].MiddleName = input.MiddleName;
                }

                if (input.NameCredentials != null)
                {
                    customers[0].NameCredentials = input.NameCredentials;
                }

                if (input.NamePrefix != null)
                {
                    customers[0].NamePrefixString = input.NamePrefix;
                }

                if (input.NameSuffix != null)
                {
                    customers[0].NameSuffixString = input.NameSuffix;
                }

                if (input.Nickname != null)
                {
                    customers[0].Nickname = input.Nickname;
                }

                if (input.PrimaryJobTitle != null)
                {
                    customers[0].PrimaryJobTitle = input.PrimaryJobTitle;
                }

                //Set AddMode and ModOperator
                AddModOperHelper.SetAddModOper(customers, input);
                
                // If the save fails, nothing else is changed and the issues are thrown to the
                // caller.
                if (ValidationHelpers.SaveBusinessObjectCollection(customers))
                {
                    saveCustomerOutput.MasterCustomerId = customers[0].MasterCustomerId;
                    saveCustomerOutput.SubCustomerId = customers[0].SubCustomerId;
                }
                else
                {
                    throw new BusinessException(customers.ValidationIssues);
                }
            }
            else
            {
                throw new RuntimeException("Customer not found");
            }

            // Reached only after a successful save, because every other path throws.
            saveCustomerOutput.operationResult = true;
            return saveCustomerOutput;
            
        }

        #endregion
    } 
}
