/*
 * Finds the rate structures that apply to a ship-to and bill-to customer pair for a product on a
 * given date, and returns them as a comma-joined string. When at least one applies, it also picks
 * one that carries member pricing and reports the organization's default rate structure. When none
 * apply, BestRateStructures and MemberRate are empty and DefaultRateStructure is left unset.
 */
using System;
using System.Text;
using Milerel.DataServices.Business.Base;
using Milerel.DataServices.Common.Interfaces;
using Milerel.Persistence;
using CALNENIX.API.Base.OrderInfo;
using CALNENIX.API.CachedApplicationData;
using CALNENIX.API.ProductInfo;
using CALNENIX.Enumerations;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Business.Base.Helpers;

namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class GetBestRateStructureForCustomer : IServiceOperationManager
    {
        public BusinessEntity DoProcess(IBocStateProvider StateMgr, BusinessEntity o)
        {
            GetBestRateStructureForCustomerInput input = (GetBestRateStructureForCustomerInput)o;
            DateTime EffectiveDate;
            string rateStructures = string.Empty;
            OrderDefaultStructure customer = new OrderDefaultStructure();
            IRateStructures rates = null;

            // A missing effective date falls back to the current local time.
            if (input.EffectiveDate != null)
            {
                EffectiveDate = (DateTime)input.EffectiveDate;
            }
            else
            {
                EffectiveDate = DateTime.Now;
            }

            System.Collections.ArrayList structures = customer.GetRateStructuresForCustomer(
                input.OrganizationId,
                input.OrganizationUnitId,
                input.ShipMasterCustomerId,
                (int)input.ShipSubCustomerId,
                input.BillMasterCustomerId,
                (int)input.BillSubCustomerId, 
                EffectiveDate, 
                input.ParentProduct,
                input.ProductCode);
            // For example, a list of LIST and MEMBER becomes "LIST,MEMBER".
            rateStructures = string.Join(",", structures.ToArray());

            GetBestRateStructureForCustomerOutput output = new GetBestRateStructureForCustomerOutput();
            output.BestRateStructures = rateStructures;
            output.MemberRate = string.Empty;

            // The early return skips the member lookup and leaves DefaultRateStructure unset.
            if (string.IsNullOrWhiteSpace(rateStructures))
            {
                return output;
            }

            //'member' is only significant when there is more than one rate structure. Since identifying them
            //is easier from here than from the middle tier, we do it here and return it as a convenience
            var sql = new System.Text.StringBuilder();
            // Builds filter text of the form (MEMBER_PRICE_FLAG = 'Y' OR
            // CAN_PURCHASE_MEMBER_PRODUCTS_FLAG = 'Y') AND RATE_STRUCTURE IN ('LIST','MEMBER').
            sql.AppendFormat(" (MEMBER_PRICE_FLAG = 'Y' OR CAN_PURCHASE_MEMBER_PRODUCTS_FLAG = 'Y') AND RATE_STRUCTURE IN (");
            foreach (var item in structures)
            {
                // Single quotes inside a value are doubled, so O'NEIL is written as 'O''NEIL'.
                sql.AppendFormat("'{0}',", Convert.ToString(item).Replace("'", "''"));
            }

            // At least one value was appended, because rateStructures was non-blank, so there is
            // always a trailing comma to remove.
            sql.Remove(sql.Length - 1, 1); //Remove trailing comma
            sql.Append(")");


            rates = (IRateStructures)CALNENIX.Global.GetCollectionReadOnly(
                ProductHelpers.OrgId,
                ProductHelpers.OrgUnitId,
                NamespaceEnum.RateStructures,
                "RateStructures");
            rates.Filter.Add(new CALNENIX.API.Core.FilterItem(sql.ToString()));
            rates.Fill(fillChildren: false, fillIndexOnly: true, refreshData: false);
            // If several structures qualify, the first one in the collection's order becomes
            // MemberRate.
            if (rates.Count > 0)
            {
                output.MemberRate = rates[0].RateStructure;
            }

            // The default comes from cached application data for the input's organization and
            // unit, whereas the member filter above used ProductHelpers' organization and unit.
            var defaultRateStructure = ApplicationDataCache.get_DefaultRateStructure(input.OrganizationId, input.OrganizationUnitId);
            output.DefaultRateStructure = defaultRateStructure.RateStructure;

            return output;
        }

    }
}
