/*
 * Defines a code/description entity that the Entity Framework object layer tracks and that can
 * belong to a MobileGetProfileOutput through either of two separate relationships. The scalar
 * setters skip unchanged values, report the change before and after the write, and store the value
 * through StructuralObject.SetValidValue; only the key refuses null. The factory builds an
 * instance through those setters. Each relationship has a pair of properties: one reads or writes
 * the related entity, the other exposes its EntityReference.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
	/// <summary>
	/// IsReference=true keeps object identity during data contract serialization, so a parent
	/// profile that lists this entity, and is listed back through the navigation properties, does
	/// not recurse.
	/// </summary>
	[Serializable()]
	[DataContractAttribute(IsReference=true)]
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CodeAndDescription")]
	public class CodeAndDescription : BusinessEntity
	{
		#region Factory Method
	
		/// <summary>
		/// Create a new CodeAndDescription object.
		/// </summary>
		/// <param name="InternalKey">Initial value of InternalKey.</param>
		/// <param name="NavigationKey">Initial value of NavigationKey.</param>
		/// <param name="Code">Initial value of Code.</param>
		/// <param name="Description">Initial value of Description.</param>
		public static CodeAndDescription CreateCodeAndDescription(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Code, global::System.String Description)
		{
			// Setting values through the setters means a null InternalKey throws at the first
			// assignment, before the other values are set. Null Code, Description or NavigationKey
			// are accepted.
			CodeAndDescription codeAndDescription = new CodeAndDescription();
			codeAndDescription.InternalKey = InternalKey;
			codeAndDescription.NavigationKey = NavigationKey;
			codeAndDescription.Code = Code;
			codeAndDescription.Description = Description;
			return codeAndDescription;
		}
		#endregion
		#region Primitive Properties
		
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		public global::System.String InternalKey
		{
			get
			{
				return _InternalKey;
			}
			set
			{
				// Equal strings are skipped, so no change is reported for a no-op assignment.
				if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // false marks the key as non-nullable: SetValidValue throws on null and the
                    // changed notice never fires.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
			}
		}
		private global::System.String _InternalKey;
		
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
			}
		}
		private global::System.String _NavigationKey;
		
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String Code
		{
			get
			{
				return _Code;
			}
			set
			{
				if (_Code != value)
                {
                    ReportPropertyChanging("Code");
                    _Code = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Code");
                }
			}
		}
		private global::System.String _Code;
		
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String Description
		{
			get
			{
				return _Description;
			}
			set
			{
				if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
			}
		}
		private global::System.String _Description;

		#endregion

		#region Navigation Properties
		
		/// <summary>
		/// Link to a MobileGetProfileOutput through the prefix-list relationship, with the target
		/// role named MobileGetProfileOutput. It is hidden from XML and SOAP serialization but kept
		/// in data contracts.
		/// </summary>
		[XmlIgnore]
		[SoapIgnore]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetProfileOutputNamePrefixCodeListToCodeAndDescription", "MobileGetProfileOutput")]
		public Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutput NamePrefixCodeList
		{
			get
			{
				// Yields null when no parent is linked through this relationship or the parent is
				// not loaded.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutputNamePrefixCodeListToCodeAndDescription", "MobileGetProfileOutput").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutputNamePrefixCodeListToCodeAndDescription", "MobileGetProfileOutput").Value = value;
			}
		}
    	[BrowsableAttribute(false)]
    	[DataMemberAttribute()]
    	public EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutput> NamePrefixCodeListReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutputNamePrefixCodeListToCodeAndDescription", "MobileGetProfileOutput");
			}
			set
			{
				// A null reference is ignored rather than clearing the link; a non-null one is
				// handed over to the relationship manager as the reference for this relationship.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutputNamePrefixCodeListToCodeAndDescription", "MobileGetProfileOutput", value);
				}
			}
		}
		
		/// <summary>
		/// Second link to a MobileGetProfileOutput through the suffix-list relationship. It is
		/// tracked apart from NamePrefixCodeList, so one instance can be related through either,
		/// both or neither.
		/// </summary>
		[XmlIgnore]
		[SoapIgnore]
		[DataMemberAttribute()]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetProfileOutputNameSuffixCodeListToCodeAndDescription", "MobileGetProfileOutput")]
		public Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutput NameSuffixCodeList
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutputNameSuffixCodeListToCodeAndDescription", "MobileGetProfileOutput").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutputNameSuffixCodeListToCodeAndDescription", "MobileGetProfileOutput").Value = value;
			}
		}
    	[BrowsableAttribute(false)]
    	[DataMemberAttribute()]
    	public EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutput> NameSuffixCodeListReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutputNameSuffixCodeListToCodeAndDescription", "MobileGetProfileOutput");
			}
			set
			{
				// As with the prefix reference, null leaves the relationship untouched.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutputNameSuffixCodeListToCodeAndDescription", "MobileGetProfileOutput", value);
				}
			}
		}

		#endregion

	}
}
