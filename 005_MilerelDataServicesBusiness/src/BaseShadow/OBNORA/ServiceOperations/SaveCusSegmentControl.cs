/*
 * Creates or updates one customer segment control record. A positive CustomerSegmentControlId
 * loads that record and throws if it is absent; any other id adds a new record. Each nullable
 * input field is copied only when it is set, so a call changes just the fields it supplies and
 * leaves the rest as they were stored, or at their defaults on a new record. The collection is
 * stamped with operator data and saved through ValidationHelpers. A failed save throws a
 * BusinessException carrying the collection's validation issues, so ReturnValue is either true or
 * never returned.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Core.Provider;
using Milerel.DataServices.EF.Model.OBNORA;
using DataModel = Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class SaveCusSegmentControl : IServiceOperationManager
    {
        /// <summary>
        /// Save Customer Segment Control
        /// </summary>
        /// <param name="StateMgr"></param>
        /// <param name="o"></param>
        /// <returns></returns>
        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            #region Data Initialization

            // The "as" cast turns an input of the wrong type into null, which the check below
            // reports as a validation exception instead of an InvalidCastException.
            var input = o as DataModel.SaveCusSegmentControlInput;
            var output = new DataModel.GeneralBooleanOutput();

            if (input == null)
                throw ValidationHelpers.CreateException("Input entity UpdateCusSegmentControlInput is null");
        #endregion Data Initialization

            #region Businesss Metadata
            // The collection is opened under the configured default organization, not the input's
            // OrganizationId, which is only copied onto the record.
            string orgId = ConfigHelper.DefaultOrganizationId;
            string orgUnitId = ConfigHelper.DefaultOrganizationUnitId;
            #endregion 

            #region Start of Business Logic
           
           var custSegCtrlObjects = (CALNENIX.API.CustomerInfo.ICustomerSegmentControls) CALNENIX.Global.GetCollection(orgId, orgUnitId, NamespaceEnum.CustomerInfo, "CustomerSegmentControls");
           // Zero or a negative id selects the create path; for example, id 0 adds a new record
           // and id 42 loads record 42.
           if (input.CustomerSegmentControlId > 0)
           {
               custSegCtrlObjects.Fill(input.CustomerSegmentControlId);
               if (custSegCtrlObjects.Count == 0)
               {
                   throw ValidationHelpers.CreateException("Could not find record in the database for the given SegmentControlId " );
               }
           }
           else
           {
               // Both branches leave the record to edit at index 0 of the collection.
               custSegCtrlObjects.AddNew();
           }

            var custSegCtrlObject = custSegCtrlObjects[0];
            // A null field means "leave unchanged". For example, an input with only ReadOnlyFlag =
            // true updates that flag alone on an existing record.
            if (input.CanAddMemberFlag != null)
                custSegCtrlObject.CanAddMemberFlag = (bool)input.CanAddMemberFlag;
            if (input.CanAssignGroupManager != null)
                custSegCtrlObject.CanAssignGroupManager = (bool)input.CanAssignGroupManager;
            if (input.CanEditSegmentOwnerFlag != null)
                custSegCtrlObject.CanEditSegmentOwnerFlag = (bool)input.CanEditSegmentOwnerFlag;
            if (input.CanPlaceOrderFlag != null)
                custSegCtrlObject.CanPlaceOrderFlag = (bool)input.CanPlaceOrderFlag;
            if (input.CanRemoveMemberFlag != null)
                custSegCtrlObject.CanRemoveMemberFlag = (bool)input.CanRemoveMemberFlag;
            if (input.MasterCustomerId != null)
                custSegCtrlObject.MasterCustomerId = input.MasterCustomerId;
            if (input.OrganizationId != null)
                custSegCtrlObject.OrganizationId = input.OrganizationId;
            if (input.OrganizationUnitId != null)
                custSegCtrlObject.OrganizationUnitId = input.OrganizationUnitId;
            if (input.ReadOnlyFlag != null)
                custSegCtrlObject.ReadOnlyFlag = (bool)input.ReadOnlyFlag;
            if (input.SegmentControlFlag != null)
                custSegCtrlObject.SegmentControlFlag = (bool)input.SegmentControlFlag;
            if (input.SegmentRuleCodeString != null)
                custSegCtrlObject.SegmentRuleCodeString = input.SegmentRuleCodeString;
            if (input.SegmentQualifier1 != null)
                custSegCtrlObject.SegmentQualifier1 = input.SegmentQualifier1;
            if (input.SegmentQualifier2 != null)
                custSegCtrlObject.SegmentQualifier2 = input.SegmentQualifier2;
            if (input.SubCustomerId != null)
                custSegCtrlObject.SubCustomerId = (int)input.SubCustomerId;
            if (input.UserId != null)
                custSegCtrlObject.UserId = input.UserId;
            if (input.WebSegmentControlFlag != null)
                custSegCtrlObject.WebSegmentControlFlag = (bool)input.WebSegmentControlFlag;

            AddModOperHelper.SetAddModOper(custSegCtrlObjects, input);
            // A false save result is turned into an exception, so the only value ReturnValue can
            // be given here is true.
            if (ValidationHelpers.SaveBusinessObjectCollection(custSegCtrlObjects))
                output.ReturnValue = true;
            else
                throw new BusinessException(custSegCtrlObjects.ValidationIssues);

            output.operationResult = true;
            return output;
            #endregion 
        }
    }
}
