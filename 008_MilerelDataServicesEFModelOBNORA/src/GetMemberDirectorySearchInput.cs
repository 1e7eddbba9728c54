/*
 * Carries the input of a member-directory search as an Entity Framework entity: a non-null key, a
 * nullable navigation value, three optional integers, an optional address string, and a Params
 * collection of GetMemberDirectorySearchParam entities. The static factory assigns each value
 * through its setter, so hooks and change reports fire in the same order as for any later write.
 * Params is one end of the association that GetMemberDirectorySearchParam.Params reaches from the
 * other side under the same association name. Both ends are therefore served by the
 * RelationshipManager instead of by fields.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Data.EntityClient;
using System.Xml.Serialization;
using System.Runtime.Serialization;


            
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
#region Entities

/// <summary>
/// No Metadata Documentation available.
/// </summary>
[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberDirectorySearchInput")]
[Serializable()]
[DataContractAttribute(IsReference=true)]
public partial class GetMemberDirectorySearchInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
{

	#region Factory Method
	
	/// <summary>
	/// Create a new GetMemberDirectorySearchInput object.
	/// </summary>
	/// <param name="InternalKey">Initial value of the InternalKey property.</param>
	/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
	/// <param name="DirectoryId">Initial value of the DirectoryId property.</param>
	/// <param name="StartIndex">Initial value of the StartIndex property.</param>
	/// <param name="PageSize">Initial value of the PageSize property.</param>
	/// <param name="SpecificAddress">Initial value of the SpecificAddress property.</param>
	public static GetMemberDirectorySearchInput CreateGetMemberDirectorySearchInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 DirectoryId, global::System.Int32 StartIndex, global::System.Int32 PageSize, global::System.String SpecificAddress)
	{
        // Each setter compares against the new object's null fields, so any non-null argument
        // triggers hooks and reports during construction, while a null InternalKey is skipped
        // before its non-null check.
        GetMemberDirectorySearchInput getMemberDirectorySearchInput = new GetMemberDirectorySearchInput();
        getMemberDirectorySearchInput.InternalKey = InternalKey;
        getMemberDirectorySearchInput.NavigationKey = NavigationKey;
        // The three Int32 arguments become Nullable<Int32>, so a factory-built input always has
        // DirectoryId, StartIndex and PageSize set. For example, StartIndex 0 and PageSize 20 are
        // both stored, because each differs from null.
        getMemberDirectorySearchInput.DirectoryId = DirectoryId;
        getMemberDirectorySearchInput.StartIndex = StartIndex;
        getMemberDirectorySearchInput.PageSize = PageSize;
        getMemberDirectorySearchInput.SpecificAddress = SpecificAddress;
        return getMemberDirectorySearchInput;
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
			// An equal key string ends the setter here, so re-assigning the current key raises
			// nothing.
			if (_InternalKey != value)
			{
        		// The Changing hook runs first with the proposed value. It has no body in this
        		// file and is dropped when no part of the class supplies one.
        		OnInternalKeyChanging(value);
                ReportPropertyChanging("InternalKey");
				// SetValidValue with false throws a ConstraintException for null, and that throw
				// comes after the hook and ReportPropertyChanging have already run.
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
				// The true flag allows null, so NavigationKey can be cleared.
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
	public Nullable<global::System.Int32> DirectoryId
	{
		get
		{
			return _DirectoryId;
		}
		set
		{
			// The comparison is lifted, so a change from null to 0 counts, and one from 5 to 5
			// does not.
			if (_DirectoryId != value)
			{
        		OnDirectoryIdChanging(value);
                ReportPropertyChanging("DirectoryId");
				// The Nullable<Int32> overload stores the value unchecked, so negative or zero
				// numbers pass through untouched.
				_DirectoryId = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("DirectoryId");
        		OnDirectoryIdChanged();
			}
		}
	}
	private Nullable<global::System.Int32> _DirectoryId;
	partial void OnDirectoryIdChanging(Nullable<global::System.Int32> value);
	partial void OnDirectoryIdChanged();
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
	[DataMemberAttribute()]
	public Nullable<global::System.Int32> StartIndex
	{
		get
		{
			return _StartIndex;
		}
		set
		{
			if (_StartIndex != value)
			{
        		OnStartIndexChanging(value);
                ReportPropertyChanging("StartIndex");
				_StartIndex = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("StartIndex");
        		OnStartIndexChanged();
			}
		}
	}
	private Nullable<global::System.Int32> _StartIndex;
	partial void OnStartIndexChanging(Nullable<global::System.Int32> value);
	partial void OnStartIndexChanged();
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
	[DataMemberAttribute()]
	public Nullable<global::System.Int32> PageSize
	{
		get
		{
			return _PageSize;
		}
		set
		{
			// PageSize follows the same rule: no range check happens here, and a page size of 0 or
			// -1 is kept as given.
			if (_PageSize != value)
			{
        		OnPageSizeChanging(value);
                ReportPropertyChanging("PageSize");
				_PageSize = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("PageSize");
        		OnPageSizeChanged();
			}
		}
	}
	private Nullable<global::System.Int32> _PageSize;
	partial void OnPageSizeChanging(Nullable<global::System.Int32> value);
	partial void OnPageSizeChanged();
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
	[DataMemberAttribute()]
	public global::System.String SpecificAddress
	{
		get
		{
			return _SpecificAddress;
		}
		set
		{
			// SpecificAddress is compared by string content before any hook runs.
			if (_SpecificAddress != value)
			{
        		OnSpecificAddressChanging(value);
                ReportPropertyChanging("SpecificAddress");
				_SpecificAddress = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("SpecificAddress");
        		OnSpecificAddressChanged();
			}
		}
	}
	private global::System.String _SpecificAddress;
	partial void OnSpecificAddressChanging(global::System.String value);
	partial void OnSpecificAddressChanged();

	#endregion

	#region Navigation Properties
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[XmlArrayItem(ElementName="GetMemberDirectorySearchParam", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchParam))]
	[XmlArray("Params")]
	[SoapIgnore]
	[DataMemberAttribute()]
	[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberDirectorySearchInputParamsToGetMemberDirectorySearchParam", "GetMemberDirectorySearchParam")]
	public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchParam> Params
	{
		get
		{
			// Returns the EntityCollection of params from the relationship manager. XmlSerializer
			// writes it as a "Params" element with one "GetMemberDirectorySearchParam" element per
			// item, and SoapIgnore leaves it out of SOAP encoding.
			return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchParam>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchInputParamsToGetMemberDirectorySearchParam", "GetMemberDirectorySearchParam");
		}
		set
		{
			// Assigning null leaves the current collection in place. A non-null collection is
			// handed to InitializeRelatedCollection rather than merged.
			if ((value != null))
			{
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchParam>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchInputParamsToGetMemberDirectorySearchParam", "GetMemberDirectorySearchParam", value);
			}
		}
	}

	#endregion

}

#endregion

	
}
