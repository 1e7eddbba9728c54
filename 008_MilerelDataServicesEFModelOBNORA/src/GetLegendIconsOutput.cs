/*
 * Defines a serializable Entity Framework entity with a string key, a nullable string, a nullable
 * Boolean and a collection of ImageItem objects. The collection is reached through the entity's
 * RelationshipManager rather than a field. The factory routes its arguments through the property
 * setters. Each setter skips unchanged values; otherwise it runs the hook, the changing report,
 * the validated store, the changed report and the hook, in that order.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetLegendIconsOutput")]
	[Serializable()]
	[DataContractAttribute(IsReference=true)]
    public partial class GetLegendIconsOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
        #region Factory Method

        /// <summary>
        /// Create a new GetLegendIconsOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetLegendIconsOutput CreateGetLegendIconsOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // A null InternalKey or NavigationKey matches the initial null field and is skipped by
            // its setter, so the key's non-null check is not reached. The factory takes
            // operationResult as a non-nullable Boolean, so that property always ends up non-null.
            GetLegendIconsOutput getLegendIconsOutput = new GetLegendIconsOutput();
            getLegendIconsOutput.InternalKey = InternalKey;
            getLegendIconsOutput.NavigationKey = NavigationKey;
            getLegendIconsOutput.operationResult = operationResult;
            // The IconItems collection is not filled here; it is reached only through the
            // relationship when read or assigned.
            return getLegendIconsOutput;
        }
        #endregion

		#region Properties
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[DataMemberAttribute()]
		public global::System.String InternalKey
		{
			get
			{
				return _InternalKey;
			}
			set
			{
				if (_InternalKey != value)
				{
					OnInternalKeyChanging(value);
					ReportPropertyChanging("InternalKey");
					// Passing false makes SetValidValue throw on null. The throw leaves the old
					// key in place and skips the changed report and OnInternalKeyChanged.
					_InternalKey = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
					OnInternalKeyChanged();
				}
			}
		}
		private global::System.String _InternalKey;
		partial void OnInternalKeyChanging(global::System.String value);
		partial void OnInternalKeyChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
		public global::System.String NavigationKey
		{
			get
			{
				return _NavigationKey;
			}
			set
			{
				if (_NavigationKey != value)
				{
					OnNavigationKeyChanging(value);
					ReportPropertyChanging("NavigationKey");
					_NavigationKey = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
					OnNavigationKeyChanged();
				}
			}
		}
		private global::System.String _NavigationKey;
		partial void OnNavigationKeyChanging(global::System.String value);
		partial void OnNavigationKeyChanged();
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
		{
			get
			{
				return _operationResult;
			}
			set
			{
				// Null, false and true are three distinct values here, so moving from null to
				// false passes the guard and reports a change.
				if (_operationResult != value)
				{
					OnoperationResultChanging(value);
					ReportPropertyChanging("operationResult");
					_operationResult = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("operationResult");
					OnoperationResultChanged();
				}
			}
		}
        private Nullable<global::System.Boolean> _operationResult;
		partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
		partial void OnoperationResultChanged();

		#endregion

		#region Navigation Properties
	
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[SoapIgnore()]		
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetLegendIconsOutputIconItemsToImageItem", "ImageItem")]
		[XmlArray("IconItems"),XmlArrayItem(ElementName = "ImageItem", Type = typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ImageItem))]
		public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ImageItem> IconItems
		{
			get
			{
				// Each read asks the RelationshipManager for the ImageItem end of the
				// relationship, and the relationship name here must stay in step with the one in
				// EdmRelationshipNavigationPropertyAttribute. XmlArray and XmlArrayItem name the
				// XML elements, while SoapIgnore leaves the collection out of SOAP-encoded output.
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ImageItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetLegendIconsOutputIconItemsToImageItem", "ImageItem");
			}
			set
			{
				// Assigning null is ignored. A non-null collection goes to
				// InitializeRelatedCollection under the same relationship and role names the
				// getter reads from.
				if ((value != null))
				{
					((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ImageItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetLegendIconsOutputIconItemsToImageItem", "ImageItem", value);
				}
			}
		}

		#endregion

	}

    #endregion
}
