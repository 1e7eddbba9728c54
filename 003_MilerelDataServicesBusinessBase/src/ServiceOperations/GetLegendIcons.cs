/*
 * Returns the legend icon info for the requested icon type and subsystem as built by
 * ProductHelpers.GetLegendInfoForType, after passing both values through GetNullAsEmptyString.
 */
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
	internal class GetLegendIcons : IServiceOperationManager
	{
		#region IServiceOperationManager Members

		public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
		{
			var input = (GetLegendIconsInput)entity;
			GetLegendIconsOutput output = null;
			output = ProductHelpers.GetLegendInfoForType(input.IconType.GetNullAsEmptyString(), input.Subsystem.GetNullAsEmptyString());				

			return output;
		}
		#endregion
	}
}
