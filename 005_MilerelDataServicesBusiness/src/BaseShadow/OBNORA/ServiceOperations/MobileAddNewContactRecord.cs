/*
 * Creates or updates a contact-tracking customer activity from a mobile request, using the
 * CALNENIX CustomerActivities collection scoped to an organization and unit. DoProcess casts the
 * input, fills in a default organization when none is given, and then either adds a new activity
 * or loads the existing one by customer and activity id. It then sets the code fields and texts,
 * stamps the add/modify audit data, saves the collection and returns the activity id. Any
 * exception is logged with the serialized input and replaced by a generic validation exception.
 */
using Milerel.DataServices.Common.Interfaces;
using System;
using System.Collections.Generic;
using CALNENIX.API.Core;
using CALNENIX.API.WebInfo;
using CALNENIX.API.CustomerInfo;

using Milerel.DataServices.Business.Base.Helpers;
using BO = Milerel.DataServices.EF.Model.OBNORA;
using CALNENIX.Enumerations;
using Milerel.Logging;
using Milerel.DataServices.Serialization;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using EF = Milerel.DataServices.EF.Model.OBNORA.DataModel;
    internal class MobileAddNewContactRecord : IServiceOperationManager
    {

        /// <summary>
        /// One static logger is shared by every instance and is used only in the catch block.
        /// </summary>
        private static Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            EF.MobileContactActivityDetail add = null;
            EF.MobileAddNewContactRecordOutput addOutput = null;
            ICustomerActivities addNewCustomerActivities = null;
            ICustomerActivity addNewCustomerActivity = null;
            try
            {
                add = (EF.MobileContactActivityDetail)(o);
                addOutput = new EF.MobileAddNewContactRecordOutput();

                // When OrgId is empty, both OrgId and OrgUnitId are replaced, so an OrgUnitId sent
                // without an OrgId is overwritten.
                if (string.IsNullOrEmpty(add.OrgId))
                {
                    add.OrgId = Milerel.DataServices.Business.Base.Helpers.ConfigHelper.DefaultOrganizationId;
                    add.OrgUnitId = Milerel.DataServices.Business.Base.Helpers.ConfigHelper.DefaultOrganizationUnitId;
                }

                addNewCustomerActivities = CALNENIX.Global.GetCollection(add.OrgId, add.OrgUnitId, NamespaceEnum.CustomerInfo, "CustomerActivities") as ICustomerActivities;

                // A null or zero ActivityId means create. For example, ActivityId 0 calls AddNew,
                // while ActivityId 17 loads the record matching that customer and activity id 17.
                if (add.ActivityId == null || add.ActivityId == 0)
                {
                    addNewCustomerActivity = addNewCustomerActivities.AddNew();
                }
                else
                {

                    addNewCustomerActivities.Filter.Add("MasterCustomerId", add.MasterCustomerId);
                    // A missing SubCustomerId is filtered as "0".
                    addNewCustomerActivities.Filter.Add("SubCustomerId", add.SubCustomerId.HasValue ? Convert.ToString(add.SubCustomerId.Value) : "0");
                    addNewCustomerActivities.Filter.Add("CustomerActivityId", add.ActivityId.HasValue ? Convert.ToString(add.ActivityId.Value) : "0");
                    addNewCustomerActivities.Fill();

                    if (addNewCustomerActivities.Count > 0)
                    {
                        addNewCustomerActivity = addNewCustomerActivities[0];
                    }
                    else
                    {
                        // When no existing record matches, the output goes back with NewActivityId
                        // unset, nothing is saved and no exception is raised.
                        return addOutput;
                    }
                }

                // Each code is resolved through that property's own List, keyed by a code string.
                // Subsystem and ActivityCode are fixed values, and the others come from the
                // request's keys.
                addNewCustomerActivity.Subsystem = addNewCustomerActivity.Subsystem.List["MRM"].ToCodeObject();
                addNewCustomerActivity.ActivityCode = addNewCustomerActivity.ActivityCode.List["CONTACTTRACKING"].ToCodeObject();
                addNewCustomerActivity.CallTypeCode = addNewCustomerActivity.CallTypeCode.List[add.CallTypeCode].ToCodeObject();
                addNewCustomerActivity.CallTopicCode = addNewCustomerActivity.CallTopicCode.List[add.Topic].ToCodeObject();
                addNewCustomerActivity.CallTopicSubcode = addNewCustomerActivity.CallTopicSubcode.List[add.Subject].ToCodeObject();
                addNewCustomerActivity.StaffUserId = addNewCustomerActivity.StaffUserId.List[add.StaffUserId].ToCodeObject();
                addNewCustomerActivity.PersonContacted = add.PersonContacted;

                // ActivityDate and the customer ids are set only on create, so an update keeps the
                // record's original date and customer.
                if (add.ActivityId == null || add.ActivityId == 0)
                {
                    addNewCustomerActivity.ActivityDate = DateTime.Now;
                    addNewCustomerActivity.MasterCustomerId = add.MasterCustomerId;
                    addNewCustomerActivity.SubCustomerId = add.SubCustomerId.GetValueOrDefault();
                }

                addNewCustomerActivity.ActivityText = add.ActivityText;

                // The flag is true only for an exact "Y". Values such as "y", "N" or null all give
                // false.
                addNewCustomerActivity.ResolvedFlag = (!string.IsNullOrEmpty(add.ResolvedFlag) && add.ResolvedFlag.Equals("Y"));

                addNewCustomerActivity.PrivateContactFlag = (!string.IsNullOrEmpty(add.PrivateFlag) && add.PrivateFlag.Equals("Y"));

                // A parent is assigned only when ParentActivityId is positive. Otherwise any
                // parent already on the record is left as it is.
                if (add.ParentActivityId.HasValue)
                {
                    if (add.ParentActivityId > 0)
                    {
                        addNewCustomerActivity.ParentActivityId = add.ParentActivityId.Value;
                    }
                }

                // The audit fields must be set on the collection before Save so that they are
                // persisted with it.
                AddModOperHelper.SetAddModOper(addNewCustomerActivities, add);

                addNewCustomerActivities.Save();

                // The returned id is read from the collection's first item after Save.
                addOutput.NewActivityId = addNewCustomerActivities[0].CustomerActivityId;
            }
            catch (Exception ex)
            {
                // The caller receives only the generic exception below. The details of the
                // original error reach only the log.
                _logger.Error("Input Parameter : " + Environment.NewLine + (add.IsNull() ? "" : add.ToSerializedXml()));
                _logger.ErrorException("Exception thrown inside MobileAddContactTracking.DoProcess - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while adding a contact activity");
            }
            return addOutput;
        }
    }
}
