/*
 * Creates or updates one customer segment control record and saves it. A positive
 * CustomerSegmentControlId loads that record, which must exist; any other id adds a new, empty
 * record. After that, only the input values that are actually supplied overwrite the record, so
 * fields left out keep their loaded values. Audit data is stamped on the collection before the
 * save. A failed save raises a BusinessException carrying the collection's validation issues, so a
 * result is only returned when the save succeeded.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Exceptions;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Resources;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using CALNENIX;
using CALNENIX.API.Core;
using CALNENIX.API.CustomerInfo;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class SaveCusSegmentControl : IServiceOperationManager
    {
        public Common.Interfaces.BusinessEntity DoProcess(IBocStateProvider StateMgr, Common.Interfaces.BusinessEntity o)
        {
            var input = (SaveCusSegmentControlInput)o;
            var output = new GeneralBooleanOutput();

            // Casting a null reference gives null, so this check catches a missing input; a
            // non-null object of another type fails earlier, at the cast, with
            // InvalidCastException.
            if (input == null)
            {
                throw ValidationHelpers.CreateException("Input entity UpdateCusSegmentControlInput is null");
            }

            // These configured defaults only choose which collection to open; the record's own
            // organization fields are taken from the input further down.
            string orgId = ConfigHelper.DefaultOrganizationId;
            string orgUnitId = ConfigHelper.DefaultOrganizationUnitId;

            //check if BC CustomerSegmentControl exisits ; create new one accordingly
            var custSegmentControls = (ICustomerSegmentControls)CALNENIX.Global.GetCollection(orgId, orgUnitId,
                                                                               NamespaceEnum.CustomerInfo,
                                                                               "CustomerSegmentControls");
            // An id of 0 or below means create, for example CustomerSegmentControlId = 0 goes to
            // AddNew, while 15 loads record 15.
            if (input.CustomerSegmentControlId > 0)
            {
                custSegmentControls.Fill(input.CustomerSegmentControlId);

                // Fill with an id that matches nothing leaves the collection empty, and throwing
                // here keeps the [0] access below from indexing an empty collection.
                if (custSegmentControls.Count == 0)
                {
                    throw ValidationHelpers.CreateException("Could not find record in the database for the given SegmentControlId ");
                }
            }
            else
            {

                custSegmentControls.AddNew();
            }

            // Item 0 is either the loaded record or the row just added, depending on the branch
            // above.
            var custSegmentControl = custSegmentControls[0];

            // Partial update: nullable flags are copied only when they carry a value, so a null
            // flag leaves the stored value as it was.
            if (input.CanAddMemberFlag.HasValue)
                custSegmentControl.CanAddMemberFlag = input.CanAddMemberFlag.Value;
            if (input.CanAssignGroupManager.HasValue)
                custSegmentControl.CanAssignGroupManager = input.CanAssignGroupManager.Value;
            if (input.CanEditSegmentOwnerFlag.HasValue)
                custSegmentControl.CanEditSegmentOwnerFlag = input.CanEditSegmentOwnerFlag.Value;
            if (input.CanPlaceOrderFlag.HasValue)
                custSegmentControl.CanPlaceOrderFlag = input.CanPlaceOrderFlag.Value;
            if (input.CanRemoveMemberFlag.HasValue)
                custSegmentControl.CanRemoveMemberFlag = input.CanRemoveMemberFlag.Value;
            // For strings, only null means "leave unchanged"; an empty string is written and
            // clears the stored value.
            if (input.MasterCustomerId != null)
                custSegmentControl.MasterCustomerId = input.MasterCustomerId;
            if (input.OrganizationId != null)
                custSegmentControl.OrganizationId = input.OrganizationId;
            if (input.OrganizationUnitId != null)
                custSegmentControl.OrganizationUnitId = input.OrganizationUnitId;
            if (input.ReadOnlyFlag.HasValue)
                custSegmentControl.ReadOnlyFlag = input.ReadOnlyFlag.Value;
            if (input.SegmentControlFlag.HasValue)
                custSegmentControl.SegmentControlFlag = input.SegmentControlFlag.Value;
            if (input.SegmentRuleCodeString != null)
                custSegmentControl.SegmentRuleCodeString = input.SegmentRuleCodeString;
            if (input.SegmentQualifier1 != null)
                custSegmentControl.SegmentQualifier1 = input.SegmentQualifier1;
            if (input.SegmentQualifier2 != null)
                custSegmentControl.SegmentQualifier2 = input.SegmentQualifier2;
            if (input.SubCustomerId.HasValue)
                custSegmentControl.SubCustomerId = input.SubCustomerId.Value;
            if (input.UserId != null)
                custSegmentControl.UserId = input.UserId;
            if (input.WebSegmentControlFlag.HasValue)
                custSegmentControl.WebSegmentControlFlag = input.WebSegmentControlFlag.Value;

            // This has to run before the save so the add/modify audit data is part of what gets
            // persisted.
            AddModOperHelper.SetAddModOper(custSegmentControls, input);

           

            // On a false result the collection's ValidationIssues become the exception, so callers
            // never receive ReturnValue = false from this method.
            if (ValidationHelpers.SaveBusinessObjectCollection(custSegmentControls))
            {
                output.ReturnValue = true;
            }
            else
                throw new BusinessException(custSegmentControls.ValidationIssues);

            output.operationResult = true;
            return output;
        }
    }
}
