/*
 * Carries the result of a member-directory search as an Entity Framework entity. It holds a
 * non-null key, a paging start and total count, an error message and code, a nullable
 * operationResult flag, and a Rows collection of GetMemberDirectorySearchRow entities. The static
 * factory sets every value through the public setters, so each argument passes the same
 * unchanged-check, hook, report and SetValidValue sequence as any later assignment. Rows keeps no
 * field; each read returns the collection that the RelationshipManager holds for the named
 * association. Only InternalKey rejects null, and every other scalar accepts it.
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
[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberDirectorySearchOutput")]
[Serializable()]
[DataContractAttribute(IsReference=true)]
public partial class GetMemberDirectorySearchOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
{

	#region Factory Method
	
	/// <summary>
	/// Create a new GetMemberDirectorySearchOutput object.
	/// </summary>
	/// <param name="InternalKey">Initial value of the InternalKey property.</param>
	/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
	/// <param name="StartIndex">Initial value of the StartIndex property.</param>
	/// <param name="TotalCount">Initial value of the TotalCount property.</param>
	/// <param name="ErrorMessage">Initial value of the ErrorMessage property.</param>
	/// <param name="ErrorCode">Initial value of the ErrorCode property.</param>
	/// <param name="operationResult">Initial value of the operationResult property.</param>
	public static GetMemberDirectorySearchOutput CreateGetMemberDirectorySearchOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 StartIndex, global::System.Int32 TotalCount, global::System.String ErrorMessage, global::System.String ErrorCode, global::System.Boolean operationResult)
	{
        // A new object starts with all fields null, so the setters' comparisons decide which
        // arguments fire hooks. A null key, for instance, is skipped outright.
        GetMemberDirectorySearchOutput getMemberDirectorySearchOutput = new GetMemberDirectorySearchOutput();
        getMemberDirectorySearchOutput.InternalKey = InternalKey;
        getMemberDirectorySearchOutput.NavigationKey = NavigationKey;
        // StartIndex and TotalCount arrive as Int32 and are stored as Nullable<Int32>. A zero
        // count still fires the hooks because 0 differs from the initial null.
        getMemberDirectorySearchOutput.StartIndex = StartIndex;
        getMemberDirectorySearchOutput.TotalCount = TotalCount;
        getMemberDirectorySearchOutput.ErrorMessage = ErrorMessage;
        getMemberDirectorySearchOutput.ErrorCode = ErrorCode;
        // The Boolean argument becomes Nullable<Boolean>, so the factory always leaves
        // operationResult true or false, never null. Passing false counts as a change from null
        // and raises both reports.
        getMemberDirectorySearchOutput.operationResult = operationResult;
        return getMemberDirectorySearchOutput;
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
			// An equal key string exits without hooks or reports.
			if (_InternalKey != value)
			{
        		// The Changing hook receives the new value before the old one is replaced. It is a
        		// partial method whose call disappears when it has no implementation.
        		OnInternalKeyChanging(value);
                ReportPropertyChanging("InternalKey");
				// The false flag makes SetValidValue throw a ConstraintException on null. That
				// only happens when replacing an existing key, after ReportPropertyChanging has
				// already fired.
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
	public Nullable<global::System.Int32> TotalCount
	{
		get
		{
			return _TotalCount;
		}
		set
		{
			// Nullable<Int32> is compared with lifted !=, so null to 0 is a change, while 10 to 10
			// is not.
			if (_TotalCount != value)
			{
        		OnTotalCountChanging(value);
                ReportPropertyChanging("TotalCount");
				// The integer overload does no range or null check, so TotalCount and StartIndex
				// are kept exactly as assigned.
				_TotalCount = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("TotalCount");
        		OnTotalCountChanged();
			}
		}
	}
	private Nullable<global::System.Int32> _TotalCount;
	partial void OnTotalCountChanging(Nullable<global::System.Int32> value);
	partial void OnTotalCountChanged();
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
	[DataMemberAttribute()]
	public global::System.String ErrorMessage
	{
		get
		{
			return _ErrorMessage;
		}
		set
		{
			if (_ErrorMessage != value)
			{
        		OnErrorMessageChanging(value);
                ReportPropertyChanging("ErrorMessage");
				// The true flag lets ErrorMessage hold null, as it does for ErrorCode below.
				_ErrorMessage = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("ErrorMessage");
        		OnErrorMessageChanged();
			}
		}
	}
	private global::System.String _ErrorMessage;
	partial void OnErrorMessageChanging(global::System.String value);
	partial void OnErrorMessageChanged();
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
	[DataMemberAttribute()]
	public global::System.String ErrorCode
	{
		get
		{
			return _ErrorCode;
		}
		set
		{
			if (_ErrorCode != value)
			{
        		OnErrorCodeChanging(value);
                ReportPropertyChanging("ErrorCode");
				_ErrorCode = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("ErrorCode");
        		OnErrorCodeChanged();
			}
		}
	}
	private global::System.String _ErrorCode;
	partial void OnErrorCodeChanging(global::System.String value);
	partial void OnErrorCodeChanged();
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
	[DataMemberAttribute()]
	public Nullable<global::System.Boolean> operationResult
	{
		get
		{
			return _operationResult;
		}
		set
		{
			// The lifted Boolean comparison treats null, true and false as three distinct states,
			// so moving from null to false fires the hooks.
			if (_operationResult != value)
			{
        		OnoperationResultChanging(value);
                ReportPropertyChanging("operationResult");
				// Stored as given; null remains available here even though the factory cannot
				// produce it.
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
	[XmlArrayItem(ElementName="GetMemberDirectorySearchRow", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchRow))]
	[XmlArray("Rows")]
	[SoapIgnore]
	[DataMemberAttribute()]
	[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberDirectorySearchOutputRowsToGetMemberDirectorySearchRow", "GetMemberDirectorySearchRow")]
	public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchRow> Rows
	{
		get
		{
			// Each read asks the relationship manager for the collection. XmlSerializer writes it
			// as a "Rows" element with one "GetMemberDirectorySearchRow" element per item, and
			// SoapIgnore omits it from SOAP encoding.
			return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchRow>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchOutputRowsToGetMemberDirectorySearchRow", "GetMemberDirectorySearchRow");
		}
		set
		{
			// A null assignment does nothing. A non-null collection is passed to
			// InitializeRelatedCollection to become this entity's Rows.
			if ((value != null))
			{
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchRow>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchOutputRowsToGetMemberDirectorySearchRow", "GetMemberDirectorySearchRow", value);
			}
		}
	}

	#endregion

}

#endregion

	
}
