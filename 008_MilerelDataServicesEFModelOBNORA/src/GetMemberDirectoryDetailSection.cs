/*
 * Holds one section of a detail result as an Entity Framework entity: four nullable-capable
 * scalars around a non-null key, a link up to one GetMemberDirectoryDetailOutput, and a Rows
 * collection of GetMemberDirectoryDetailRow children. The static factory assigns every argument
 * through the public setters, so construction and later edits take one path: skip when unchanged,
 * Changing hook, ReportPropertyChanging, store through StructuralObject.SetValidValue,
 * ReportPropertyChanged, Changed hook. The navigation members keep no fields of their own. Each
 * call asks the entity's RelationshipManager for the reference or collection under an association
 * name and a target role name.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Data.EntityClient;
using System.ComponentModel;
using System.Xml.Serialization;
using System.Runtime.Serialization;


            
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	 

#region Entities

/// <summary>
/// No Metadata Documentation available.
/// </summary>
[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberDirectoryDetailSection")]
[Serializable()]
[DataContractAttribute(IsReference=true)]
public partial class GetMemberDirectoryDetailSection : Milerel.DataServices.Common.Interfaces.BusinessEntity
{

	#region Factory Method
	
	/// <summary>
	/// Create a new GetMemberDirectoryDetailSection object.
	/// </summary>
	/// <param name="InternalKey">Initial value of the InternalKey property.</param>
	/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
	/// <param name="SectionName">Initial value of the SectionName property.</param>
	/// <param name="TableIndex">Initial value of the TableIndex property.</param>
	/// <param name="RelationshipTypeCode">Initial value of the RelationshipTypeCode property.</param>
	public static GetMemberDirectoryDetailSection CreateGetMemberDirectoryDetailSection(global::System.String InternalKey, global::System.String NavigationKey, global::System.String SectionName, global::System.Int32 TableIndex, global::System.String RelationshipTypeCode)
	{
        // Going through the setters means a fresh object's null fields are compared with each
        // argument. A null InternalKey equals the initial null, so that setter returns early and
        // the non-null check in SetValidValue never runs. A key such as "K1" is stored normally.
        GetMemberDirectoryDetailSection getMemberDirectoryDetailSection = new GetMemberDirectoryDetailSection();
        getMemberDirectoryDetailSection.InternalKey = InternalKey;
        getMemberDirectoryDetailSection.NavigationKey = NavigationKey;
        getMemberDirectoryDetailSection.SectionName = SectionName;
        // The Int32 argument converts to Nullable<Int32>, so the factory cannot leave TableIndex
        // null. Passing 3 stores 3, and 0 also fires the hooks because 0 differs from the initial
        // null.
        getMemberDirectoryDetailSection.TableIndex = TableIndex;
        getMemberDirectoryDetailSection.RelationshipTypeCode = RelationshipTypeCode;
        return getMemberDirectoryDetailSection;
	}
	#endregion
	#region Primitive Properties
	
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
			// String != compares contents, so writing "A" over "A" returns here without hooks or
			// change reports.
			if (_InternalKey != value)
			{
        		// The Changing hook sees the incoming value before anything is reported or stored.
        		// When no part of the class implements a partial method, C# drops the call
        		// entirely.
        		OnInternalKeyChanging(value);
                ReportPropertyChanging("InternalKey");
				// With false, SetValidValue throws a ConstraintException on null. That can only be
				// reached once the key is non-null, for example "K1" then null, and by then the
				// Changing hook and ReportPropertyChanging have already run.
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
				// The true flag lets null through, so assigning null clears NavigationKey and
				// still raises both reports.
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
	public global::System.String SectionName
	{
		get
		{
			return _SectionName;
		}
		set
		{
			if (_SectionName != value)
			{
        		OnSectionNameChanging(value);
                ReportPropertyChanging("SectionName");
				_SectionName = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("SectionName");
        		OnSectionNameChanged();
			}
		}
	}
	private global::System.String _SectionName;
	partial void OnSectionNameChanging(global::System.String value);
	partial void OnSectionNameChanged();
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
	[DataMemberAttribute()]
	public Nullable<global::System.Int32> TableIndex
	{
		get
		{
			return _TableIndex;
		}
		set
		{
			// This is a lifted comparison on Nullable<Int32>: null versus 0 counts as a change,
			// while null versus null does not.
			if (_TableIndex != value)
			{
        		OnTableIndexChanging(value);
                ReportPropertyChanging("TableIndex");
				// The Nullable<Int32> overload has no null flag and stores the value as given.
				_TableIndex = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("TableIndex");
        		OnTableIndexChanged();
			}
		}
	}
	private Nullable<global::System.Int32> _TableIndex;
	partial void OnTableIndexChanging(Nullable<global::System.Int32> value);
	partial void OnTableIndexChanged();
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
	[DataMemberAttribute()]
	public global::System.String RelationshipTypeCode
	{
		get
		{
			return _RelationshipTypeCode;
		}
		set
		{
			if (_RelationshipTypeCode != value)
			{
        		OnRelationshipTypeCodeChanging(value);
                ReportPropertyChanging("RelationshipTypeCode");
				_RelationshipTypeCode = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("RelationshipTypeCode");
        		OnRelationshipTypeCodeChanged();
			}
		}
	}
	private global::System.String _RelationshipTypeCode;
	partial void OnRelationshipTypeCodeChanging(global::System.String value);
	partial void OnRelationshipTypeCodeChanged();

	#endregion

	#region Navigation Properties
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[DataMemberAttribute()]
	[BrowsableAttribute(false)]
	public EntityReference<GetMemberDirectoryDetailOutput> SectionsReference
	{
		get
		{
            // Returns the EntityReference object itself rather than the related output, so callers
            // can work with the link, not just its target.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailOutputSectionsToGetMemberDirectoryDetailSection", "GetMemberDirectoryDetailOutput");
		}
		set
		{
			// A null assignment is ignored and leaves the current reference in place. A non-null
			// one is passed to InitializeRelatedReference, which wires an existing reference
			// object, such as one produced by deserialization, to this entity.
			if ((value != null))
			{
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberDirectoryDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailOutputSectionsToGetMemberDirectoryDetailSection", "GetMemberDirectoryDetailOutput", value);
			}
		}
	}

	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberDirectoryDetailOutputSectionsToGetMemberDirectoryDetailSection", "GetMemberDirectoryDetailOutput")]
	[XmlIgnore]
	[SoapIgnore]
	[DataMemberAttribute()]
	public GetMemberDirectoryDetailOutput Sections
	{
		get
		{
			// Reads Value from the same reference that SectionsReference returns, giving the one
			// related output or null. XmlIgnore keeps this parent link out of XmlSerializer
			// output.
			return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailOutputSectionsToGetMemberDirectoryDetailSection", "GetMemberDirectoryDetailOutput").Value;
		}
		// Writing Value relinks the section, and null here does detach it, unlike the
		// SectionsReference setter.
		set
		{
			((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailOutputSectionsToGetMemberDirectoryDetailSection", "GetMemberDirectoryDetailOutput").Value = value;
		}
	}

	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[XmlArrayItem(ElementName="GetMemberDirectoryDetailRow", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailRow))]
	[XmlArray("Rows")]
	[SoapIgnore]
	[DataMemberAttribute()]
	[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberDirectoryDetailSectionRowsToGetMemberDirectoryDetailRow", "GetMemberDirectoryDetailRow")]
	public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailRow> Rows
	{
		get
		{
			// Fetched from the relationship manager on each read. In XML, Rows becomes a "Rows"
			// element holding one "GetMemberDirectoryDetailRow" element per item.
			return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailRow>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailSectionRowsToGetMemberDirectoryDetailRow", "GetMemberDirectoryDetailRow");
		}
		set
		{
			// Null is ignored as above. A non-null collection goes to InitializeRelatedCollection
			// instead of replacing items one by one.
			if ((value != null))
			{
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailRow>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailSectionRowsToGetMemberDirectoryDetailRow", "GetMemberDirectoryDetailRow", value);
			}
		}
	}

	#endregion

}

#endregion

	
}
