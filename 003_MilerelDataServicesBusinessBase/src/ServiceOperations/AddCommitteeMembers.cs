/*
 * Adds a batch of members to one committee in a single save. DoProcess casts the input, gets a
 * committee-members collection for the product organization and unit, and sets the add/modify
 * operator on it. AddCustomertoCommittee then appends one new row per requested member, and
 * DoProcess saves the whole collection at once. The result is an AddCommitteeMembersOutput
 * carrying Success and, on failure, the collection's validation messages under the "Committee"
 * label.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Logging;
using Milerel.Persistence;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Web;
using CALNENIX;
using CALNENIX.API.Core;
using CALNENIX.API.Core.Validation;
using CALNENIX.API.CustomerInfo;
using CALNENIX.API.Helpers;
using CALNENIX.API.CommitteeInfo;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class AddCommitteeMembers: Milerel.DataServices.Common.Interfaces.IServiceOperationManager
    {
        static readonly Logger _logger = LogManager.GetCurrentClassLogger();
  
        /// <summary>
        /// Class to add committee members
        /// </summary>
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            // The incoming entity must be an AddCommitteeMembersInput; any other type makes this
            // cast throw InvalidCastException.
            var input = (AddCommitteeMembersInput)o;
            AddCommitteeMembersOutput addCommitteeResult = new AddCommitteeMembersOutput();
            // The collection is not filled from storage here. Its only rows are the ones
            // AddCustomertoCommittee adds below.
            var committeeMemberList = CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId,
                CALNENIX.Enumerations.NamespaceEnum.Committee, "CommitteeMembers") as ICommitteeMembers;
            //set Add Modify operator
            AddModOperHelper.SetAddModOper(committeeMemberList, input);

            // Every new row gets the same committee master and sub customer from the input, so one
            // call targets exactly one committee.
            AddCustomertoCommittee(committeeMemberList, input.CommitteeMasterCustomerId, input.CommitteeSubCustomerId, input.AddedOrModifiedBy, input.CommitteeMembers.ToList());

            //Save the collection
            if (ValidationHelpers.SaveBusinessObjectCollection(committeeMemberList))
            {
                addCommitteeResult.Success = true;
            }
            else
            {
                addCommitteeResult.Success = false;
                // Messages are copied only when the collection reports issues. A failed save with
                // no issues returns Success false and no messages.
                if (committeeMemberList.ValidationIssues.Count > 0)
                {
                    ValidationHelpers.TransformValidationIssuesToEntitySet(committeeMemberList.ValidationIssues,
                        addCommitteeResult.ValidationMessages, "Committee");
                }
            }
            return addCommitteeResult;
        }

        private void BuildValidationIssue(IIssuesCollection VIs)
        {

        }

        /// <summary>
        /// Add Committee member to the Committe Membership
        /// </summary>
        /// <param name="CommitteeMemberList"></param>
        /// <param name="ListToAdd"></param>
        private void AddCustomertoCommittee(ICommitteeMembers CommitteeMemberList, string MCID, int SCID, String AddModOper, List<NewCommitteeMembers> ListToAdd)
        {
            // With a null or empty list nothing is added, but DoProcess still saves the
            // collection.
            if (ListToAdd != null && ListToAdd.Count > 0)
            {
                foreach (var item in ListToAdd)
                {
                    // AddNew creates the row inside the collection, so it is saved together with
                    // the others.
                    ICommitteeMember objmember = CommitteeMemberList.AddNew();
                    objmember.CommitteeMasterCustomer = MCID;
                    objmember.CommitteeSubCustomer = SCID;
                    objmember.MemberMasterCustomer = item.MasterCustomerId;
                    objmember.MemberSubCustomer = item.SubCustomerId;
                    objmember.BeginDate = item.BeginDate;
                    
                    // Each optional code is copied only when it is non-empty; otherwise the row
                    // keeps whatever value AddNew gave it.
                    if (!string.IsNullOrEmpty(item.ParticipationStatusCode))
                    {
                        objmember.ParticipationStatusCodeString = item.ParticipationStatusCode;
                    }
                    if (!string.IsNullOrEmpty(item.VotingStatusCode))
                    {
                        objmember.VotingStatusCodeString = item.VotingStatusCode;
                    }
                    if (!string.IsNullOrEmpty(item.PositionCode))
                    {
                        objmember.PositionCodeString = item.PositionCode;
                    }
                    if (!string.IsNullOrEmpty(item.SubPositionCode))
                    {
                        objmember.PositionSubcodeString = item.SubPositionCode;
                    }

                    // EndDate is set only when supplied, which leaves the membership open-ended by
                    // default.
                    if (item.EndDate.HasValue)
                    {
                        objmember.EndDate = item.EndDate.Value;
                    }
                    if (!string.IsNullOrEmpty(item.RepresentsMasterCustomerId))
                    {
                        objmember.RepresentingMasterCustomer = item.RepresentsMasterCustomerId;
                    }
                    // RepresentsSubCustomerId is nullable and is copied independently of
                    // RepresentsMasterCustomerId, so either one can be set without the other.
                    if (item.RepresentsSubCustomerId != null)
                    {
                        objmember.RepresentingSubCustomer = item.RepresentsSubCustomerId.Value;
                    }

                }
            }
        }
    }
}
