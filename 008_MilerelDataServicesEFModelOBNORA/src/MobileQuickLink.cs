/*
 * Holds one quick link row as an Entity Framework entity: a key, a navigation key, a numeric id,
 * text fields and a link to one owning MobileIEvents entity. Each scalar value lives in a private
 * field. Its setter skips unchanged values and wraps each real change in the inherited changing
 * and changed reports. The owner link is not stored in a field. Both navigation properties go
 * through the relationship manager under one relationship name, so they read and write the same
 * end.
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
	/// The underlying data for entity type "MobileQuickLink".
	/// </summary>
	[EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileQuickLink")]
	[Serializable()]
	[DataContract(IsReference=true)]
	
	
	public class MobileQuickLink : BusinessEntity
	{
		#region Factory Method

		///<summary>
		/// Create a new MobileQuickLink object.
		///</summary>
		public static MobileQuickLink CreateMobileQuickLink(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 Id, global::System.String Description, global::System.String URL, global::System.String Name)
		{
			// The factory routes each value through the property setters rather than the fields,
			// so the null check on InternalKey and the change reports run here too. Id arrives as
			// a plain Int32, so an object built this way never has a null Id.
			MobileQuickLink mobileQuickLink = new MobileQuickLink();
			mobileQuickLink.InternalKey = InternalKey;
			mobileQuickLink.NavigationKey = NavigationKey;
			mobileQuickLink.Id = Id;
			mobileQuickLink.Description = Description;
			mobileQuickLink.URL = URL;
			mobileQuickLink.Name = Name;
			return mobileQuickLink;
		}
		#endregion
		#region Primitive Properties

		
		/// <summary>
		/// Marked as the entity key and not nullable. SetValidValue with false rejects a null, so
		/// both the factory and later assignments fail on a null key.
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
				// String != compares text, so reassigning an equal string raises no reports and
				// leaves the field untouched.
				if (_InternalKey != value)
				{
					// Keep this order: the changing report runs while the field still holds the
					// old value, and the changed report runs only after the new value is stored.
					ReportPropertyChanging("InternalKey");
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
		
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public Nullable<global::System.Int32> Id
		{
			get
			{
				return _Id;
			}
			set
			{
				// Nullable<int> uses a lifted comparison. Going from null to null counts as equal
				// and nothing fires. Going from null to 5 differs, so both reports run and the
				// field becomes 5.
				if (_Id != value)
				{
					ReportPropertyChanging("Id");
					_Id = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("Id");
				}
			}
		}
		private Nullable<global::System.Int32> _Id;
		
		
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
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
		
		
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String URL
		{
			get
			{
				return _URL;
			}
			set
			{
				if (_URL != value)
				{
					ReportPropertyChanging("URL");
					_URL = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("URL");
				}
			}
		}
		private global::System.String _URL;
		
		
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

		#endregion

		#region Navigation Properties
		
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[XmlIgnore()]
		[SoapIgnore()]
		[DataMember()]
		[EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileIEventsQuickLinkListToMobileQuickLink", "MobileIEvents")]
		public MobileIEvents QuickLinkList
		{
			get
			{
				// Value is whatever entity the reference currently holds, so this returns null
				// until an owner is attached or loaded. The relationship name must match the one
				// in the attribute above, prefixed with the model namespace.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsQuickLinkListToMobileQuickLink", "MobileIEvents").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsQuickLinkListToMobileQuickLink", "MobileIEvents").Value = value;
			}
		}
		/// <summary>
		/// No Metadata Documentation available.
		/// </summary>
		[Browsable(false)]
		[DataMember()]
		public EntityReference<MobileIEvents> QuickLinkListReference
		{
			get
			{
				// Returns the reference object itself, which lets callers inspect or load the
				// link, whereas QuickLinkList only exposes the entity it points to.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsQuickLinkListToMobileQuickLink", "MobileIEvents");
			}
			set
			{
				// A null assignment is ignored, so the link cannot be cleared through this setter.
				// A non-null one is handed to InitializeRelatedReference, which is the path a
				// deserialized reference takes into the relationship manager.
				if ((value != null))
				{
					((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsQuickLinkListToMobileQuickLink", "MobileIEvents", value);
				}
			}
		}

		#endregion
	}

	#endregion

	
}
