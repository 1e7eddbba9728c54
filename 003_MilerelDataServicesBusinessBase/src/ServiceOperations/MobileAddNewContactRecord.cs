/*
 * Creates or updates a customer contact-tracking activity for a mobile caller and returns the
 * saved activity id. DoProcess casts the entity to a contact-activity request and fills in default
 * organization values when none are given. It then either adds a new activity or loads the single
 * existing one by customer and activity id, copies the request fields onto it, and saves the
 * collection. Any failure is logged with the serialized input and rethrown as a generic validation
 * exception.
 */
using System;
using System.Collections.Generic;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base;
using System.Data.Services.Common;
using CALNENIX;
using CALNENIX.API.Core;
using Milerel.Logging;
using Milerel.DataServices.Serialization;
using System.Runtime.Serialization.Json;

   

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    /// <summary>
    /// Service operation that is reached through the IServiceOperationManager interface; the state
    /// provider argument is not used here.
    /// </summary>
    internal class MobileAddNewContactRecord : IServiceOperationManager
    {
        private static Logger _logger = LogManager.GetCurrentClassLogger();
        public BusinessEntity DoProcess(Persistence.IBocStateProvider StateMgr, BusinessEntity o)
        {
            MobileContactActivityDetail data = null;
            try
            {
                // The cast sits inside the try, so an entity of the wrong type is logged and
                // rethrown like any other failure.
                data = (MobileContactActivityDetail)o;
                MobileAddNewContactRecordOutput result = new MobileAddNewContactRecordOutput();

                // When OrgId is empty, both OrgId and OrgUnitId are replaced with the configured
                // defaults, even if an OrgUnitId was supplied.
                if (string.IsNullOrEmpty(data.OrgId))
                {
                    data.OrgId = ConfigHelper.DefaultOrganizationId;
                    data.OrgUnitId = ConfigHelper.DefaultOrganizationUnitId;
                }

                CALNENIX.API.CustomerInfo.ICustomerActivities activityCollection = Global.GetCollection(data.OrgId, data.OrgUnitId, CALNENIX.Enumerations.NamespaceEnum.CustomerInfo, "CustomerActivities") as CALNENIX.API.CustomerInfo.ICustomerActivities;

                CALNENIX.API.CustomerInfo.ICustomerActivity activity;

                // A null or zero ActivityId means a new record; any other value is treated as an
                // update of an existing activity.
                if (data.ActivityId == null || data.ActivityId == 0)
                {
                    activity = activityCollection.AddNew();
                }
                else
                {
                    activityCollection.Filter.Add("MasterCustomerId", data.MasterCustomerId);
                    // A missing SubCustomerId is filtered as "0", and the activity id is passed as
                    // text.
                    activityCollection.Filter.Add("SubCustomerId", data.SubCustomerId.HasValue ? Convert.ToString(data.SubCustomerId.Value) : "0");
                    activityCollection.Filter.Add("CustomerActivityId", data.ActivityId == null ? "0" : Convert.ToString(data.ActivityId.Value));
                    activityCollection.Fill();
                    if (activityCollection.Count > 0)
                    {
                        activity = activityCollection[0];
                    }
                    else
                    {
                        // No matching activity means nothing is saved, and the output is returned
                        // with NewActivityId left at its default.
                        return result;
                    }
                }

                // Each code field is set by looking up its key in that field's own code list, so
                // an unknown CallTypeCode, Topic, Subject or StaffUserId fails here and ends in
                // the catch block.
                activity.Subsystem = activity.Subsystem.List["MRM"].ToCodeObject();
                activity.ActivityCode = activity.ActivityCode.List["CONTACTTRACKING"].ToCodeObject();
                activity.CallTypeCode = activity.CallTypeCode.List[data.CallTypeCode].ToCodeObject();
                activity.CallTopicCode = activity.CallTopicCode.List[data.Topic].ToCodeObject();
                activity.CallTopicSubcode = activity.CallTopicSubcode.List[data.Subject].ToCodeObject();
                activity.StaffUserId = activity.StaffUserId.List[data.StaffUserId].ToCodeObject();
                activity.PersonContacted = data.PersonContacted;
                // Date and customer ids are set only on new records, so an update keeps the
                // original activity date and owner.
                if (data.ActivityId == null || data.ActivityId.Value == 0)
                {
                    activity.ActivityDate = DateTime.Now;
                    activity.MasterCustomerId = data.MasterCustomerId;
                    activity.SubCustomerId = data.SubCustomerId.GetValueOrDefault();
                }
                activity.ActivityText = data.ActivityText;
                // Each flag is true only for an exact, case-sensitive "Y"; null, empty or any
                // other value gives false.
                activity.ResolvedFlag = (!string.IsNullOrEmpty(data.ResolvedFlag) && data.ResolvedFlag.Equals("Y")) ? true : false;
                activity.PrivateContactFlag = (!string.IsNullOrEmpty(data.PrivateFlag) && data.PrivateFlag.Equals("Y")) ? true : false;
                // ParentActivityId is written only when it is positive; otherwise any existing
                // parent link is left unchanged.
                if (data.ParentActivityId != null && data.ParentActivityId > 0)
                {
                    activity.ParentActivityId = data.ParentActivityId.Value;
                }
                AddModOperHelper.SetAddModOper(activityCollection, data);

                activityCollection.Save();
                // The id is read from the item at index 0, which is the filtered match on update.
                result.NewActivityId = activityCollection[0].CustomerActivityId;

                return result;
            }
            catch (Exception ex)
            {
                // The input is logged before the generic exception is thrown, because the caller
                // receives only the fixed message and not the original error.
                _logger.Error("Input Parameter : " + Environment.NewLine + ((data).IsNull() ? "" : data.ToSerializedXml()));
                _logger.ErrorException("Exception thrown inside MobileAddContactTracking.DoProcess - " + ex.Message, ex);
                throw ValidationHelpers.CreateException("Exception thrown while adding a contact activity");
            }
        }
    }
}
