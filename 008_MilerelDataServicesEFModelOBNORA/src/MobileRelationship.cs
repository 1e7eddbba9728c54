/*
 * Describes one relationship entry as an Entity Framework entity: a string key, a navigation key,
 * a master customer id, a numeric sub customer id, a name, a type and a code, plus a link to the
 * MobileGetRelationshipsOutput entity that lists it. Each scalar sits in a private field and
 * changes only through a setter that compares first, then reports the change before and after
 * storing it. The parent link is kept by the relationship manager. Both navigation properties
 * resolve the same relationship end, so setting one is visible through the other.
 */
using System;
using Milerel.DataServices.Common.Interfaces;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	#region Entities
	
	/// <summary>
	/// The underlying data for entity type "MobileRelationship".
	/// </summary>
	[EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileRelationship")]
	[Serializable()]
	[DataContract(IsReference=true)]
	
	
	public class MobileRelationship : BusinessEntity
	{
		#region Factory Method

		///<summary>
		/// Create a new MobileRelationship object.
		///</summary>
		public static MobileRelationship CreateMobileRelationship(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String Name, global::System.String RelationshipType, global::System.String RelationshipCode)
		{
			// Values go through the setters in declaration order. A null InternalKey throws from
			// the first setter before any other field is set. SubCustomerId is taken as a
			// non-nullable Int32, so it is always set to a number here.
			MobileRelationship mobileRelationship = new MobileRelationship();
			mobileRelationship.InternalKey = InternalKey;
			mobileRelationship.NavigationKey = NavigationKey;
			mobileRelationship.MasterCustomerId = MasterCustomerId;
			mobileRelationship.SubCustomerId = SubCustomerId;
			mobileRelationship.Name = Name;
			mobileRelationship.RelationshipType = RelationshipType;
			mobileRelationship.RelationshipCode = RelationshipCode;
			return mobileRelationship;
		}
		#endregion
		#region Primitive Properties

		
		/// <summary>
		/// InternalKey is the only property flagged as the entity key, so it identifies the object
		/// to the context. It is also the only one validated as non-nullable.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
		[DataMember()]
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
					ReportPropertyChanging("InternalKey");
					// Assigning null throws here before _InternalKey changes, but the changing
					// report above has already run.
					_InternalKey = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
				}
			}
		}
		private global::System.String _InternalKey;
		
		
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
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
		
		
		/// <summary>
		/// MasterCustomerId is a string while SubCustomerId is a nullable int. They are stored and
		/// compared independently, and no rule ties the two together.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String MasterCustomerId
		{
			get
			{
				return _MasterCustomerId;
			}
			set
			{
				if (_MasterCustomerId != value)
				{
					ReportPropertyChanging("MasterCustomerId");
					// Passing true allows null, so clearing the master id is accepted. It still
					// raises both reports when the old value was not null.
					_MasterCustomerId = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MasterCustomerId");
				}
			}
		}
		private global::System.String _MasterCustomerId;
		
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.Int32> SubCustomerId
		{
			get
			{
				return _SubCustomerId;
			}
			set
			{
				// For Nullable<int> the check compares both presence and value: 3 to 3 does
				// nothing, while 3 to null fires both reports.
				if (_SubCustomerId != value)
				{
					ReportPropertyChanging("SubCustomerId");
					_SubCustomerId = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("SubCustomerId");
				}
			}
		}
		private Nullable<global::System.Int32> _SubCustomerId;
		
		
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String Name
		{
			get
			{
				return _Name;
			}
			set
			{
				if (_Name != value)
				{
					ReportPropertyChanging("Name");
					_Name = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Name");
				}
			}
		}
		private global::System.String _Name;
		
		
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String RelationshipType
		{
			get
			{
				return _RelationshipType;
			}
			set
			{
				// Empty and null are different here: changing "" to null passes the != check and
				// reports a change.
				if (_RelationshipType != value)
				{
					ReportPropertyChanging("RelationshipType");
					_RelationshipType = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("RelationshipType");
				}
			}
		}
		private global::System.String _RelationshipType;
		
		
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String RelationshipCode
		{
			get
			{
				return _RelationshipCode;
			}
			set
			{
				if (_RelationshipCode != value)
				{
					ReportPropertyChanging("RelationshipCode");
					_RelationshipCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("RelationshipCode");
				}
			}
		}
		private global::System.String _RelationshipCode;

		#endregion

		#region Navigation Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMember()]
		[EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetRelationshipsOutputRelationshipsToMobileRelationship", "MobileGetRelationshipsOutput")]
		public MobileGetRelationshipsOutput Relationships
		{
			get
			{
				// Returns the current parent, or null when none is attached. The relationship name
				// string has to stay identical to the name used in the attribute and in the
				// reference property below.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetRelationshipsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetRelationshipsOutputRelationshipsToMobileRelationship", "MobileGetRelationshipsOutput").Value;
			}
			// Assigning the parent through Value also changes what RelationshipsReference exposes,
			// since both read the same reference from the manager.
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetRelationshipsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetRelationshipsOutputRelationshipsToMobileRelationship", "MobileGetRelationshipsOutput").Value = value;
			}
		}
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[Browsable(false)]
		[DataMember()]
		public EntityReference<MobileGetRelationshipsOutput> RelationshipsReference
		{
			get
			{
				// Exposes the EntityReference itself, so callers can work with the link, for
				// example loading the parent, without going through the entity.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetRelationshipsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetRelationshipsOutputRelationshipsToMobileRelationship", "MobileGetRelationshipsOutput");
			}
			set
			{
				// A null value is dropped silently, so this setter cannot detach the parent.
				// Assigning null to Relationships clears the link instead.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetRelationshipsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetRelationshipsOutputRelationshipsToMobileRelationship", "MobileGetRelationshipsOutput", value);
				}
			}
		}

		#endregion
	}

	#endregion

	
}
