/*
 * Adds a batch of members to one committee and saves them together. DoProcess casts the incoming
 * entity to its input type, gets a committee-member collection from CALNENIX.Global and applies
 * the input's operator to it. AddCustomertoCommittee then appends one new row per requested
 * member, and the collection is saved once, so a single Success flag covers the whole batch. On
 * failure, the collection's validation issues are copied into the output under the "Committee"
 * label.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.Persistence;
using CALNENIX.API.Core.Validation;
using CALNENIX.API.CommitteeInfo;
using CALNENIX.API.Core;
using Milerel.Logging;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class AddCommitteeMembers : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();
        /// <summary>
        /// The cast throws InvalidCastException if o is not an AddCommitteeMembersInput, and
        /// StateMgr is never read here.
        /// </summary>
        public Milerel.DataServices.Common.Interfaces.BusinessEntity DoProcess(IBocStateProvider StateMgr, Milerel.DataServices.Common.Interfaces.BusinessEntity o)
        {
            AddCommitteeMembersInput inp = (AddCommitteeMembersInput)o;
            AddCommitteeMembersOutput oup = new AddCommitteeMembersOutput();

            ICommitteeMembers cmcol = (ICommitteeMembers)CALNENIX.Global.GetCollection(ProductHelpers.OrgId, ProductHelpers.OrgUnitId, NamespaceEnum.Committee, "CommitteeMembers");
            AddModOperHelper.SetAddModOper(cmcol, inp);
            AddCustomertoCommittee(cmcol, inp.CommitteeMasterCustomerId, inp.CommitteeSubCustomerId, inp.AddedOrModifiedBy, inp.CommitteeMembers.ToList());

            if (ValidationHelpers.SaveBusinessObjectCollection(cmcol))
            {
                oup.Success = true;
            }
            else
            {
                oup.Success = false;
                // A failed save that reports no issues leaves ValidationMessages as it was, so
                // callers can get Success false with no messages.
                if (cmcol.ValidationIssues.Count > 0)
                {
                    ValidationHelpers.TransformValidationIssuesToEntitySet(cmcol.ValidationIssues,oup.ValidationMessages, "Committee");
                }
                
            }

            return oup;
        }

        private void BuildValidationIssue(IIssuesCollection VIs)
        {

        }
        /// <summary>
        /// Appends one new member row per entry, each tied to the committee given by MCID and SCID.
        /// A null or empty list adds nothing.
        /// </summary>
        private void AddCustomertoCommittee(ICommitteeMembers CommitteeMemberList, string MCID, int SCID
               , string AddModOper, List<NewCommitteeMembers> ListToAdd)
        {
            if (ListToAdd != null && ListToAdd.Count > 0)
            {
                ICommitteeMember cm;
                foreach (NewCommitteeMembers nc in ListToAdd)
                {
                    // Each row comes from AddNew on the same collection that DoProcess saves.
                    cm = CommitteeMemberList.AddNew();                    
                    cm.CommitteeMasterCustomer = MCID;
                    cm.CommitteeSubCustomer = SCID;

                    cm.MemberMasterCustomer = nc.MasterCustomerId;
                    cm.MemberSubCustomer = nc.SubCustomerId;
                    // The begin date is always copied, but the fields below are copied only when
                    // supplied, so empty strings or nulls leave the row's own values in place.
                    cm.BeginDate = nc.BeginDate;
                    if (!string.IsNullOrEmpty(nc.ParticipationStatusCode))
                    {
                        cm.ParticipationStatusCodeString = nc.ParticipationStatusCode;
                    }
                    if (!string.IsNullOrEmpty(nc.VotingStatusCode))
                    {
                        cm.VotingStatusCodeString = nc.VotingStatusCode;
                    }
                    if (!string.IsNullOrEmpty(nc.PositionCode))
                    {
                        cm.PositionCodeString = nc.PositionCode;
                    }
                    if (!string.IsNullOrEmpty(nc.SubPositionCode))
                    {
                        cm.PositionSubcodeString = nc.SubPositionCode;
                    }
                    if (nc.EndDate != null)
                    {
                        // The cast runs only after the null check, so a missing end date is never
                        // written.
                        cm.EndDate = (DateTime)nc.EndDate;
                    }
                    if (!string.IsNullOrEmpty(nc.RepresentsMasterCustomerId))
                    {
                        cm.RepresentingMasterCustomer = nc.RepresentsMasterCustomerId;
                    }
                    // This is checked separately from the representing master id, so either half
                    // can be set without the other.
                    if (nc.RepresentsSubCustomerId != null)
                    {
                        cm.RepresentingSubCustomer = nc.RepresentsSubCustomerId.Value;
                    }                   
                }
            }
        }
    }

}
