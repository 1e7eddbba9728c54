/*
 * Updates the name and demographic fields of one existing customer and saves the record. DoProcess
 * checks the input, then loads the customer by master and sub customer id under the configured
 * default organization. It copies each input field that is set onto the first loaded record,
 * applies AddModOperHelper and saves through ValidationHelpers. The output carries the saved
 * customer's ids, and operationResult tells whether a customer was found.
 */
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using CALNENIX.Exceptions.EmailAndFax;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class UpdateNameDemographic: IServiceOperationManager
    {
        public BusinessEntity DoProcess(Milerel.Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            UpdateNameDemographicInput input = (UpdateNameDemographicInput)o;
            SaveCustomerOutput Output = new SaveCustomerOutput();

            #region check inputs

            // A null input casts to null, so this check is reached; an input of another type
            // throws an InvalidCastException at the cast above instead.
            if (input == null)
            {
                throw new Milerel.DataServices.Common.Exceptions.RuntimeException("Customer name and demographic input is empty");
            }

            // Only null is rejected here; an empty customer number passes on to the lookup.
            if (input.MasterCustomerId == null)
            {
                throw new Milerel.DataServices.Common.Exceptions.RuntimeException("Customer number is empty");
            }
            #endregion

            // retrieve customer object
            string orgID = Milerel.DataServices.Business.Base.Helpers.ConfigHelper.DefaultOrganizationId;
            // The organization comes from the ConfigHelper defaults, not from ProductHelpers as in
            // ReverseReceipt.
            string orgUnitID = Milerel.DataServices.Business.Base.Helpers.ConfigHelper.DefaultOrganizationUnitId;
            CALNENIX.API.CustomerInfo.ICustomers iCustomers =
                (CALNENIX.API.CustomerInfo.ICustomers)CALNENIX.Global.GetCollection(orgID, orgUnitID, CALNENIX.Enumerations.NamespaceEnum.CustomerInfo, "Customers");

            iCustomers.Fill(input.MasterCustomerId, input.SubCustomerId);

            // When no customer matches, nothing is saved or thrown; the output returns with
            // operationResult false and no ids.
            if (iCustomers.Count > 0)
            {
                #region check and copy data

                // A null input field means leave the value unchanged, while an empty string is not
                // null and so overwrites the stored value. BirthDate applies the same rule through
                // HasValue.
                if (input.BirthDate.HasValue)
                    iCustomers[0].BirthDate = input.BirthDate.Value;

                // Sets the code on the customer's existing currency code object rather than
                // replacing that object.
                if (input.CurrencyCode != null)
                    iCustomers[0].CurrencyCode.Code = input.CurrencyCode;

                if (input.EthnicityCode != null)
                    iCustomers[0].EthnicityCodeString = input.EthnicityCode;

                if (input.FirstName != null)
                    iCustomers[0].FirstName = input.FirstName;

                if (input.GenderCode != null)
                    iCustomers[0].GenderCodeString = input.GenderCode;

                if (input.JobFunctionCode != null)
                    iCustomers[0].JobFunctionCodeString = input.JobFunctionCode;

                if (input.LastName != null)
                    iCustomers[0].LastName = input.LastName;

                if (input.MiddleName != null)
                    iCustomers[0].MiddleName = input.MiddleName;

                if (input.NameCredentials != null)
                    iCustomers[0].NameCredentials = input.NameCredentials;

                if (input.NamePrefix != null)
                    iCustomers[0].NamePrefixString = input.NamePrefix;

                if (input.NameSuffix != null)
                    iCustomers[0].NameSuffixString = input.NameSuffix;

                if (input.Nickname != null)
                    iCustomers[0].Nickname = input.Nickname;

                if (input.PrimaryJobTitle != null)
                    iCustomers[0].PrimaryJobTitle = input.PrimaryJobTitle;


                #endregion

                //Set Add Modify Operation if present   
                Helpers.AddModOperHelper.SetAddModOper(iCustomers, input);


                // A failed save throws a BusinessException that carries the collection's
                // validation issues, so the ids are set only on success.
                if (Helpers.ValidationHelpers.SaveBusinessObjectCollection(iCustomers))
                {
                    Output.MasterCustomerId = iCustomers[0].MasterCustomerId;
                    Output.SubCustomerId = iCustomers[0].SubCustomerId;
                }
                else
                {
                    throw new Milerel.DataServices.Common.Exceptions.BusinessException(iCustomers.ValidationIssues);
                }
            }


            // True exactly when a customer was found and saved, since a failed save has already
            // thrown.
            Output.operationResult = iCustomers.Count > 0;

            return Output;

        }
    }


}
