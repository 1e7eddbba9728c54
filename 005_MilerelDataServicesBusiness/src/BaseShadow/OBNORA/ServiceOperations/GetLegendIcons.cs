/*
 * Handles the legend-icon lookup: casts the incoming entity to GetLegendIconsInput and passes its
 * IconType and Subsystem, each run through GetNullAsEmptyString, to
 * ProductHelpers.GetLegendInfoForType. Whatever that helper returns, including null, goes back
 * unchanged as the operation's result. The provider argument is not used.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    using System.Data.Objects.DataClasses;
    using Milerel.DataServices.Common.Exceptions;
    using Milerel.DataServices.Common;
    using Milerel.DataServices.Common.Interfaces;
    using Milerel.DataServices.Common.EFGenerator;
    using CALNENIX.SqlObjects;
    using Milerel.Persistence;
    using Milerel.DataServices.EF.Model.OBNORA.DataModel;
    using GetLegendIconsOutput = Milerel.DataServices.EF.Model.Base.DataModel.GetLegendIconsOutput; // 003's helpers answer with the Base model's entity
    using Milerel.DataServices.Business.Base.Helpers;
    using CALNENIX.API.WebInfo;
    using CALNENIX.API.CachedApplicationData;	

	internal class GetLegendIcons : IServiceOperationManager
	{
		public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
		{
		    GetLegendIconsInput getLegendIconsInput = (GetLegendIconsInput)entity;
            GetLegendIconsOutput getLegendIconsoutput = null;

		    getLegendIconsoutput = ProductHelpers.GetLegendInfoForType(getLegendIconsInput.IconType.GetNullAsEmptyString(), getLegendIconsInput.Subsystem.GetNullAsEmptyString());
			return getLegendIconsoutput;
		}
	}
}
