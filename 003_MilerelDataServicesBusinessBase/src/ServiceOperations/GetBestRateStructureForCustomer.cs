/*
 * Returns the rate structures that apply to a customer and product, flags one of them as a member
 * rate, and reports the organization default. OrderDefaultStructure supplies the eligible list,
 * which is joined into a comma-separated string. The same names then feed a RateStructures query
 * limited to member-priced entries. An empty list returns early, leaving MemberRate empty and
 * DefaultRateStructure unset.
 */
using System;
using System.Text;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.Core;
using CALNENIX.API.ProductInfo;
using CALNENIX.API.Base.OrderInfo;
using CALNENIX.Enumerations;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    internal class GetBestRateStructureForCustomer : IServiceOperationManager
    {
        

        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            var input = o as GetBestRateStructureForCustomerInput;

            DateTime effectiveDate;
            string bestRateStructures = string.Empty;

            var orderDefaultStruc = new OrderDefaultStructure();
            IRateStructures eligableRateStructures = null;

            // Without an EffectiveDate, the local current time is used.
            if (input.EffectiveDate.HasValue)
            {
                effectiveDate = input.EffectiveDate.Value;
            }
            else
            {
                effectiveDate = DateTime.Now;
            }

            var collection =
                orderDefaultStruc.GetRateStructuresForCustomer(input.OrganizationId,
                    input.OrganizationUnitId, input.ShipMasterCustomerId, (int)input.ShipSubCustomerId,
                    input.BillMasterCustomerId, (int)input.BillSubCustomerId, effectiveDate, input.ParentProduct, input.ProductCode);

            // For example, a list holding MEMBER and STD gives "MEMBER,STD".
            bestRateStructures = string.Join(",", collection.ToArray());
            var bo = new GetBestRateStructureForCustomerOutput()
            {
                BestRateStructures = bestRateStructures,
                MemberRate = string.Empty,

            };

            // Returning here also skips the default rate lookup at the end, so callers get no
            // DefaultRateStructure when no structure applies.
            if (string.IsNullOrWhiteSpace(bestRateStructures))
                return bo;

            // check whether it is a member rate
            var sqlPart = new StringBuilder();
            sqlPart.AppendFormat(" (MEMBER_PRICE_FLAG = 'Y' OR CAN_PURCHASE_MEMBER_PRODUCTS_FLAG = 'Y') AND RATE_STRUCTURE IN (");

            foreach (var item in collection)
            {
                // Each name is quoted and its embedded quotes are doubled. Names MEMBER and O'X
                // give IN ('MEMBER','O''X', before the trailing comma is removed and the closing
                // parenthesis added.
                sqlPart.AppendFormat("'{0}',", Convert.ToString(item).Replace("'", "''"));
            }

            //remove the last ','
            sqlPart.Remove(sqlPart.Length - 1, 1);
            sqlPart.Append(")");


            // if the rate structure is a member rate, "MemberRate" property of the output is set
            eligableRateStructures =
                (IRateStructures)
                    Global.GetCollectionReadOnly(ProductHelpers.OrgId, ProductHelpers.OrgUnitId,
                        NamespaceEnum.ProductInfo, "RateStructures");
            // The whole built text is applied as one raw filter item.
            eligableRateStructures.Filter.Add(new FilterItem(sqlPart.ToString()));
            eligableRateStructures.Fill(false, true, false);

            if (eligableRateStructures.Count > 0)
            {
                // When several listed structures qualify, only the first row returned is reported.
                bo.MemberRate = eligableRateStructures[0].RateStructure;
            }


            // default rate structure
            bo.DefaultRateStructure = ApplicationDataCache.get_DefaultRateStructure(input.OrganizationId, input.OrganizationUnitId).RateStructure;

            return bo;
        }

    }
}
