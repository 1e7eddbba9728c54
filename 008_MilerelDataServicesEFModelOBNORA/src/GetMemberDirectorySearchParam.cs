/*
 * Stores one name/value pair of a member-directory search as an Entity Framework entity, together
 * with a link back to the GetMemberDirectorySearchInput that owns it. The static factory routes
 * each argument through the public setters, so construction raises the same hooks and change
 * reports as later edits. Params and ParamsReference both look up the reference end of the
 * association whose collection end is GetMemberDirectorySearchInput.Params, using the same
 * association name and role. Only InternalKey is kept non-null; ParamName and ParamValue accept
 * null.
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
[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberDirectorySearchParam")]
[Serializable()]
[DataContractAttribute(IsReference=true)]
public partial class GetMemberDirectorySearchParam : Milerel.DataServices.Common.Interfaces.BusinessEntity
{

	#region Factory Method
	
	/// <summary>
	/// Create a new GetMemberDirectorySearchParam object.
	/// </summary>
	/// <param name="InternalKey">Initial value of the InternalKey property.</param>
	/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
	/// <param name="ParamName">Initial value of the ParamName property.</param>
	/// <param name="ParamValue">Initial value of the ParamValue property.</param>
	public static GetMemberDirectorySearchParam CreateGetMemberDirectorySearchParam(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ParamName, global::System.String ParamValue)
	{
        // On a fresh object every field is null, so a null argument matches it and that setter
        // does nothing. A null InternalKey therefore passes without its non-null check.
        GetMemberDirectorySearchParam getMemberDirectorySearchParam = new GetMemberDirectorySearchParam();
        getMemberDirectorySearchParam.InternalKey = InternalKey;
        getMemberDirectorySearchParam.NavigationKey = NavigationKey;
        getMemberDirectorySearchParam.ParamName = ParamName;
        getMemberDirectorySearchParam.ParamValue = ParamValue;
        return getMemberDirectorySearchParam;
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
			// String != compares contents, so setting the same key again is silent.
			if (_InternalKey != value)
			{
        		OnInternalKeyChanging(value);
                ReportPropertyChanging("InternalKey");
				// With false, SetValidValue throws a ConstraintException on null. This can only
				// occur after a key has been set, and the Changing hook and ReportPropertyChanging
				// will already have run.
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
				// The true flag lets NavigationKey be set back to null.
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
	public global::System.String ParamName
	{
		get
		{
			return _ParamName;
		}
		set
		{
			// ParamName and ParamValue are plain nullable strings: an unchanged value returns
			// here, and no format or length is checked.
			if (_ParamName != value)
			{
        		OnParamNameChanging(value);
                ReportPropertyChanging("ParamName");
				_ParamName = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("ParamName");
        		OnParamNameChanged();
			}
		}
	}
	private global::System.String _ParamName;
	partial void OnParamNameChanging(global::System.String value);
	partial void OnParamNameChanged();
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
	[DataMemberAttribute()]
	public global::System.String ParamValue
	{
		get
		{
			return _ParamValue;
		}
		set
		{
			if (_ParamValue != value)
			{
        		OnParamValueChanging(value);
                ReportPropertyChanging("ParamValue");
				// Null is accepted, so a param can carry a name with no value.
				_ParamValue = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("ParamValue");
        		OnParamValueChanged();
			}
		}
	}
	private global::System.String _ParamValue;
	partial void OnParamValueChanging(global::System.String value);
	partial void OnParamValueChanged();

	#endregion

	#region Navigation Properties
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[XmlIgnore]
	[SoapIgnore]
	[DataMemberAttribute()]
	[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberDirectorySearchInputParamsToGetMemberDirectorySearchParam", "GetMemberDirectorySearchInput")]
	public GetMemberDirectorySearchInput Params
	{
		get
		{
			// Returns the owning input, or null when the param has no input. XmlIgnore keeps this
			// back link out of XmlSerializer output, while the input's own Params collection is
			// serialized.
			return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchInputParamsToGetMemberDirectorySearchParam", "GetMemberDirectorySearchInput").Value;
		}
		// Writing Value moves the param to another input, and null detaches it. Unlike the
		// ParamsReference setter, null is acted on here.
		set
		{
			((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchInputParamsToGetMemberDirectorySearchParam", "GetMemberDirectorySearchInput").Value = value;
		}
	}

	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[DataMemberAttribute()]
	[BrowsableAttribute(false)]
	public EntityReference<GetMemberDirectorySearchInput> ParamsReference
	{
		get
		{
            // Hands back the EntityReference object itself, so callers can work with the link
            // rather than only the input.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectorySearchInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchInputParamsToGetMemberDirectorySearchParam", "GetMemberDirectorySearchInput");
		}
		set
		{
			// A null assignment is ignored. A non-null reference is passed to
			// InitializeRelatedReference, which attaches an existing reference object, such as a
			// deserialized one, to this param.
			if ((value != null))
			{
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberDirectorySearchInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchInputParamsToGetMemberDirectorySearchParam", "GetMemberDirectorySearchInput", value);
			}
		}
	}

	#endregion

}

#endregion

	
}
