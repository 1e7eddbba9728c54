/*
 * Defines two Entity Framework entity classes: MobileMeetingLocationList and MobileMeetingSession.
 * Each is created through a static factory and holds scalar fields behind properties that raise a
 * changing and a changed notification around every real change. Each setter compares the new value
 * with the stored one and skips equal values. It then passes the value through
 * StructuralObject.SetValidValue, so among the strings only the key rejects null. Navigation
 * properties read and write related entities through the relationship manager, addressed by
 * association and role name strings that must match the model. Attributes prepare both types for
 * data-contract, binary and XML serialization, with data-contract references kept by identity.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
	#region Entities
	
	/// <summary>
	/// No Metadata Documentation available.
	/// </summary>
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	[global::System.Serializable()]
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileMeetingLocationList")]
	public partial class MobileMeetingLocationList : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileMeetingLocationList object.
        /// </summary>
		public static global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingLocationList CreateMobileMeetingLocationList(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Code, global::System.Int32 Count, global::System.String Description)
        {
            // Builds the entity through its public setters rather than its fields. Every
            // assignment below therefore goes through the same equality check, SetValidValue call
            // and change notifications as a later edit would.
            global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingLocationList mobileMeetingLocationList = new global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingLocationList();
            // InternalKey is the only property marked as the entity key. Its setter hands the
            // value to SetValidValue with nullability false, unlike the other four strings set
            // here.
            mobileMeetingLocationList.InternalKey = InternalKey;
            mobileMeetingLocationList.NavigationKey = NavigationKey;
            mobileMeetingLocationList.Code = Code;
            // The int argument converts implicitly to the nullable property type, so a
            // factory-built list always starts with a Count value; only a later setter call can
            // store null. Example: passing 3 stores a Nullable<int> holding 3.
            mobileMeetingLocationList.Count = Count;
            mobileMeetingLocationList.Description = Description;
            // The factory touches no context and no related calendar, so the caller must add or
            // attach the returned object itself before it is tracked.
            return mobileMeetingLocationList;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		public global::System.String InternalKey
		{
			get
			{
				return _InternalKey;
			}
			set
			{
				// String inequality compares contents, not references. Assigning an equal string
				// raises no notifications, does not rewrite the field and leaves the entity's
				// tracked state as it was.
				if (_InternalKey != value)
				{
					// Changing is reported before the field is written and Changed after it.
					// Listeners therefore see the old value on the first call and the new value on
					// the second. The name string must spell the property exactly, since it is the
					// only link to the member.
					this.ReportPropertyChanging("InternalKey");
					// With nullability false, SetValidValue throws a ConstraintException for a
					// null string and otherwise returns the string unchanged. This is what makes
					// the key required on assignment.
					_InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("InternalKey");
				}
			}
		}
		/// <summary>
		/// Backing field for the key; in this class it is written only at the validated assignment
		/// in the setter above.
		/// </summary>
		private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String NavigationKey
		{
			get
			{
				return _NavigationKey;
			}
			set
			{
				// Same guard as the key: an equal string leaves both notifications and the write
				// out.
				if (_NavigationKey != value)
				{
					this.ReportPropertyChanging("NavigationKey");
					// Nullability true lets null pass through SetValidValue unchanged. So
					// NavigationKey, Code and Description can be cleared, while InternalKey
					// cannot.
					_NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("NavigationKey");
				}
			}
		}
		private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String Code
		{
			get
			{
				return _Code;
			}
			set
			{
				// Comparison is ordinal on contents, so "A1" and "a1" count as different codes and
				// the second assignment notifies.
				if (_Code != value)
				{
					this.ReportPropertyChanging("Code");
					_Code = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("Code");
				}
			}
		}
		private global::System.String _Code;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Int32> Count
		{
			get
			{
				return _Count;
			}
			set
			{
				// For Nullable<int> the inequality is lifted. Null against null counts as equal,
				// but null against 0 counts as different. Example: clearing a Count of 0 to null
				// still raises both notifications.
				if (_Count != value)
				{
					this.ReportPropertyChanging("Count");
					// The nullable overload of SetValidValue has no nullability flag, so any int
					// or null is stored as given. There is no range check, and negative counts are
					// kept.
					_Count = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("Count");
				}
			}
		}
		private global::System.Nullable<global::System.Int32> _Count;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String Description
		{
			get
			{
				return _Description;
			}
			set
			{
				// Description follows the nullable string pattern: the change check, then
				// validation with true, then the two notifications.
				if (_Description != value)
				{
					this.ReportPropertyChanging("Description");
					_Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("Description");
				}
			}
		}
		private global::System.String _Description;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Xml.Serialization.XmlIgnore()]
		[global::System.Xml.Serialization.SoapIgnore()]
		[global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute(@"Milerel.DataServices.EF.Model.Base.DataModel", @"MobileICalendarLocationListCountToMobileMeetingLocationList", @"MobileICalendar")]
		public global::Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendar LocationListCount
		{
			get
			{
				// Reads the related MobileICalendar through the association and role names. The
				// result is null when no calendar is related to this list or none has been loaded.
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarLocationListCountToMobileMeetingLocationList", "MobileICalendar").Value;
			}
			// Assigning through Value relates this list to the given calendar, and assigning null
			// removes the relationship. The getter, this setter and LocationListCountReference
			// reach the same relationship only through identical association and role strings, so
			// all three must change together.
			set
			{
				((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarLocationListCountToMobileMeetingLocationList", "MobileICalendar").Value = value;
			}
		}
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.ComponentModel.BrowsableAttribute(false)]
		public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendar> LocationListCountReference
		{
			// Returns the EntityReference object itself rather than the calendar. Callers use it
			// for members such as IsLoaded, Load or EntityKey without reading Value.
			get
			{
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarLocationListCountToMobileMeetingLocationList", "MobileICalendar");
			}
			set
			{
                // A null assignment is ignored and the current reference stays in place. A
                // non-null reference is handed to InitializeRelatedReference, so a reference
                // object rebuilt by the data-contract serializer becomes this entity's reference.
                if ((value != null))
                {
				    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarLocationListCountToMobileMeetingLocationList", "MobileICalendar", value);
                }
			}
		}

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	[global::System.Serializable()]
	[global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileMeetingSession")]
	public partial class MobileMeetingSession : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileMeetingSession object.
        /// </summary>
        
		public static global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSession CreateMobileMeetingSession(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Description, global::System.String OrgID, global::System.String EndDateTime, global::System.String Location, global::System.String OrgUnitID, global::System.String StartDateTime, global::System.Decimal MemberPrice, global::System.Decimal Price, global::System.String ProductStatus, global::System.Int64 SessionID, global::System.String Title, global::System.DateTime UTCStartDateTime, global::System.DateTime UTCEndDateTime, global::System.String LocationDescription, global::System.Decimal YourPrice, global::System.String YourPriceRateStructure, global::System.String YourPriceRateCode)
        {
            // Fills all nineteen properties through their setters in the order they are declared.
            // The decimal, long and DateTime arguments convert to the nullable property types, so
            // a factory-built session starts with those values set, never null.
            global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSession mobileMeetingSession = new global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSession();
            // InternalKey is assigned first, and is the only string here whose setter validates
            // with nullability false; the other twelve string arguments may be null.
            mobileMeetingSession.InternalKey = InternalKey;
            mobileMeetingSession.NavigationKey = NavigationKey;
            mobileMeetingSession.Description = Description;
            mobileMeetingSession.OrgID = OrgID;
            // EndDateTime and StartDateTime are plain strings stored as given, with no parsing or
            // format check. Nothing here keeps them consistent with the typed UTC values assigned
            // further down.
            mobileMeetingSession.EndDateTime = EndDateTime;
            mobileMeetingSession.Location = Location;
            mobileMeetingSession.OrgUnitID = OrgUnitID;
            mobileMeetingSession.StartDateTime = StartDateTime;
            // MemberPrice, Price and YourPrice are independent decimals, and no relation among
            // them is computed or enforced. Example: MemberPrice 45.00m with Price 60.00m is
            // stored exactly as passed.
            mobileMeetingSession.MemberPrice = MemberPrice;
            mobileMeetingSession.Price = Price;
            mobileMeetingSession.ProductStatus = ProductStatus;
            // SessionID arrives as a long but is stored in a nullable long property. It is not the
            // entity key: only InternalKey carries EntityKeyProperty true.
            mobileMeetingSession.SessionID = SessionID;
            mobileMeetingSession.Title = Title;
            // The DateTime arguments keep whatever Kind they were created with. Neither the
            // factory nor the setters convert them to UTC or check the Kind.
            mobileMeetingSession.UTCStartDateTime = UTCStartDateTime;
            mobileMeetingSession.UTCEndDateTime = UTCEndDateTime;
            mobileMeetingSession.LocationDescription = LocationDescription;
            mobileMeetingSession.YourPrice = YourPrice;
            // YourPriceRateStructure and YourPriceRateCode are free strings; no link to YourPrice
            // or to each other is checked.
            mobileMeetingSession.YourPriceRateStructure = YourPriceRateStructure;
            mobileMeetingSession.YourPriceRateCode = YourPriceRateCode;
            return mobileMeetingSession;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		public global::System.String InternalKey
		{
			get
			{
				return _InternalKey;
			}
			set
			{
				// Equal strings skip both notifications and the write, so reassigning the same key
				// to a tracked session leaves it unmodified.
				if (_InternalKey != value)
				{
					this.ReportPropertyChanging("InternalKey");
					// Nullability false makes a null that reaches SetValidValue throw a
					// ConstraintException. Every other string property of this class passes true.
					_InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("InternalKey");
				}
			}
		}
		private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
					this.ReportPropertyChanging("NavigationKey");
					// Passing true lets a null NavigationKey be stored as given.
					_NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("NavigationKey");
				}
			}
		}
		private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String Description
		{
			get
			{
				return _Description;
			}
			set
			{
				// Same change check as the other strings. Only a different value, including a
				// change between null and empty, reports a change.
				if (_Description != value)
				{
					this.ReportPropertyChanging("Description");
					_Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("Description");
				}
			}
		}
		private global::System.String _Description;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String OrgID
		{
			get
			{
				return _OrgID;
			}
			set
			{
				if (_OrgID != value)
				{
					this.ReportPropertyChanging("OrgID");
					// OrgID is free text with no format check; "001" and "1" are different strings
					// and count as a change.
					_OrgID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("OrgID");
				}
			}
		}
		private global::System.String _OrgID;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String EndDateTime
		{
			get
			{
				return _EndDateTime;
			}
			set
			{
				// String comparison does not interpret times. "9:00" replaced by "09:00" is a
				// change and raises both notifications, even if both mean the same moment.
				if (_EndDateTime != value)
				{
					this.ReportPropertyChanging("EndDateTime");
					_EndDateTime = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("EndDateTime");
				}
			}
		}
		private global::System.String _EndDateTime;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String Location
		{
			get
			{
				return _Location;
			}
			set
			{
				if (_Location != value)
				{
					this.ReportPropertyChanging("Location");
					// Location is stored independently of LocationDescription; setting one does
					// not update the other.
					_Location = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("Location");
				}
			}
		}
		private global::System.String _Location;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String OrgUnitID
		{
			get
			{
				return _OrgUnitID;
			}
			set
			{
				if (_OrgUnitID != value)
				{
					this.ReportPropertyChanging("OrgUnitID");
					// OrgUnitID is validated with nullability true and is not checked against
					// OrgID.
					_OrgUnitID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("OrgUnitID");
				}
			}
		}
		private global::System.String _OrgUnitID;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String StartDateTime
		{
			get
			{
				return _StartDateTime;
			}
			set
			{
				if (_StartDateTime != value)
				{
					this.ReportPropertyChanging("StartDateTime");
					// StartDateTime gets no ordering check against EndDateTime; any pair of
					// strings is accepted.
					_StartDateTime = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("StartDateTime");
				}
			}
		}
		private global::System.String _StartDateTime;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Decimal> MemberPrice
		{
			get
			{
				return _MemberPrice;
			}
			set
			{
				// Decimal equality ignores trailing zeros. Replacing 10.0m with 10.00m counts as
				// no change, raises nothing and keeps the stored 10.0m with its original scale.
				if (_MemberPrice != value)
				{
					this.ReportPropertyChanging("MemberPrice");
					// The nullable overload of SetValidValue stores the value as given, so
					// negative or zero prices and null are all accepted.
					_MemberPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("MemberPrice");
				}
			}
		}
		private global::System.Nullable<global::System.Decimal> _MemberPrice;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Decimal> Price
		{
			get
			{
				return _Price;
			}
			set
			{
				// Lifted comparison: going from null to 0m, or from 0m to null, is a change and
				// notifies.
				if (_Price != value)
				{
					this.ReportPropertyChanging("Price");
					_Price = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("Price");
				}
			}
		}
		private global::System.Nullable<global::System.Decimal> _Price;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String ProductStatus
		{
			get
			{
				return _ProductStatus;
			}
			set
			{
				if (_ProductStatus != value)
				{
					this.ReportPropertyChanging("ProductStatus");
					// ProductStatus is an unrestricted string; no set of allowed statuses is
					// enforced here.
					_ProductStatus = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("ProductStatus");
				}
			}
		}
		private global::System.String _ProductStatus;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Int64> SessionID
		{
			get
			{
				return _SessionID;
			}
			set
			{
				// Changing from null to 0 notifies, and so does 0 to null, because the nullable
				// comparison treats a missing value as different from any number.
				if (_SessionID != value)
				{
					this.ReportPropertyChanging("SessionID");
					_SessionID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("SessionID");
				}
			}
		}
		private global::System.Nullable<global::System.Int64> _SessionID;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String Title
		{
			get
			{
				return _Title;
			}
			set
			{
				// Title is validated with nullability true and otherwise stored exactly as given.
				if (_Title != value)
				{
					this.ReportPropertyChanging("Title");
					_Title = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("Title");
				}
			}
		}
		private global::System.String _Title;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.DateTime> UTCStartDateTime
		{
			get
			{
				return _UTCStartDateTime;
			}
			set
			{
				// DateTime equality compares ticks only and ignores Kind. A Local value replaced
				// by a Utc value with the same ticks counts as unchanged, and the old Kind stays
				// stored.
				if (_UTCStartDateTime != value)
				{
					this.ReportPropertyChanging("UTCStartDateTime");
					_UTCStartDateTime = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("UTCStartDateTime");
				}
			}
		}
		private global::System.Nullable<global::System.DateTime> _UTCStartDateTime;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.DateTime> UTCEndDateTime
		{
			get
			{
				return _UTCEndDateTime;
			}
			set
			{
				// No ordering against UTCStartDateTime is checked, so an end earlier than the
				// start is stored as given.
				if (_UTCEndDateTime != value)
				{
					this.ReportPropertyChanging("UTCEndDateTime");
					_UTCEndDateTime = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("UTCEndDateTime");
				}
			}
		}
		private global::System.Nullable<global::System.DateTime> _UTCEndDateTime;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String LocationDescription
		{
			get
			{
				return _LocationDescription;
			}
			set
			{
				// LocationDescription is separate from Location; neither setter reads or changes
				// the other.
				if (_LocationDescription != value)
				{
					this.ReportPropertyChanging("LocationDescription");
					_LocationDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("LocationDescription");
				}
			}
		}
		private global::System.String _LocationDescription;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.Nullable<global::System.Decimal> YourPrice
		{
			get
			{
				return _YourPrice;
			}
			set
			{
				// YourPrice uses the same lifted decimal comparison as MemberPrice and Price, so
				// null and 0m count as different values.
				if (_YourPrice != value)
				{
					this.ReportPropertyChanging("YourPrice");
					_YourPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("YourPrice");
				}
			}
		}
		private global::System.Nullable<global::System.Decimal> _YourPrice;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String YourPriceRateStructure
		{
			get
			{
				return _YourPriceRateStructure;
			}
			set
			{
				if (_YourPriceRateStructure != value)
				{
					this.ReportPropertyChanging("YourPriceRateStructure");
					// Validation with true accepts null for the rate structure.
					_YourPriceRateStructure = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("YourPriceRateStructure");
				}
			}
		}
		private global::System.String _YourPriceRateStructure;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public global::System.String YourPriceRateCode
		{
			get
			{
				return _YourPriceRateCode;
			}
			set
			{
				if (_YourPriceRateCode != value)
				{
					this.ReportPropertyChanging("YourPriceRateCode");
					// YourPriceRateCode follows the same nullable string pattern, and is the last
					// scalar property the factory assigns.
					_YourPriceRateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("YourPriceRateCode");
				}
			}
		}
		private global::System.String _YourPriceRateCode;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Xml.Serialization.XmlIgnore()]
		[global::System.Xml.Serialization.SoapIgnore()]
		[global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute(@"Milerel.DataServices.EF.Model.Base.DataModel", @"MobileGetMeetingSessionListOutputSessionListToMobileMeetingSession", @"MobileGetMeetingSessionListOutput")]
		public global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingSessionListOutput SessionList
		{
			get
			{
				// Reads the related MobileGetMeetingSessionListOutput through the association; the
				// result is null when none is related or loaded.
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingSessionListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingSessionListOutputSessionListToMobileMeetingSession", "MobileGetMeetingSessionListOutput").Value;
			}
			// Assigning null removes the relationship. The getter, this setter and
			// SessionListReference address it only by identical association and role strings, so
			// they must be kept in step.
			set
			{
				((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingSessionListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingSessionListOutputSessionListToMobileMeetingSession", "MobileGetMeetingSessionListOutput").Value = value;
			}
		}
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.ComponentModel.BrowsableAttribute(false)]
		public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingSessionListOutput> SessionListReference
		{
			// Returns the EntityReference itself. XmlIgnore on SessionList means the XML
			// serializer skips that property, while the data contract includes both members.
			get
			{
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingSessionListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingSessionListOutputSessionListToMobileMeetingSession", "MobileGetMeetingSessionListOutput");
			}
			set
			{
                // A null reference is ignored. A non-null one is passed to
                // InitializeRelatedReference so that a deserialized reference object becomes this
                // entity's reference.
                if ((value != null))
                {
				    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingSessionListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingSessionListOutputSessionListToMobileMeetingSession", "MobileGetMeetingSessionListOutput", value);
                }
			}
		}
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Xml.Serialization.XmlArray("Track")]
		[global::System.Xml.Serialization.SoapIgnore()]
		[global::System.Xml.Serialization.XmlArrayItem(ElementName="MobileTracks", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileTracks))]
		[global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute(@"Milerel.DataServices.EF.Model.Base.DataModel", @"MobileMeetingSessionTrackToMobileTracks", @"MobileTracks")]
		public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileTracks> Track
		{
			get
			{
				// Returns the live EntityCollection for the association, which the relationship
				// manager supplies on request. Adding or removing MobileTracks items changes the
				// relationship itself.
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileTracks>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionTrackToMobileTracks", "MobileTracks");
			}
			set
			{
                // A null collection is ignored and the current one kept. A non-null one goes to
                // InitializeRelatedCollection. For XML, the attributes wrap items in a Track
                // element with each item named MobileTracks.
                if ((value != null))
                {
				    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileTracks>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionTrackToMobileTracks", "MobileTracks", value);
                }
			}
		}
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Xml.Serialization.XmlArray("Materials")]
		[global::System.Xml.Serialization.SoapIgnore()]
		[global::System.Xml.Serialization.XmlArrayItem(ElementName="MobileMaterial", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMaterial))]
		[global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute(@"Milerel.DataServices.EF.Model.Base.DataModel", @"MobileMeetingSessionMaterialsToMobileMaterial", @"MobileMaterial")]
		public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMaterial> Materials
		{
			get
			{
				// Materials is a separate association from Track and other collections; items
				// added here relate to this session only through the
				// MobileMeetingSessionMaterialsToMobileMaterial association.
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMaterial>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionMaterialsToMobileMaterial", "MobileMaterial");
			}
			set
			{
                // As with Track, null is ignored, so the collection cannot be cleared by assigning
                // null; remove items or call Clear on the returned collection instead.
                if ((value != null))
                {
				    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMaterial>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionMaterialsToMobileMaterial", "MobileMaterial", value);
                }
			}
		}
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Xml.Serialization.XmlArray("Speakers")]
		[global::System.Xml.Serialization.SoapIgnore()]
		[global::System.Xml.Serialization.XmlArrayItem(ElementName="MobileSpeaker", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileSpeaker))]
		[global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute(@"Milerel.DataServices.EF.Model.Base.DataModel", @"MobileMeetingSessionSpeakersToMobileSpeaker", @"MobileSpeaker")]
		public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileSpeaker> Speakers
		{
			get
			{
				// Speakers uses its own association and role strings; the getter and setter
				// strings must match each other and the model, or the manager cannot find the
				// relationship.
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileSpeaker>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionSpeakersToMobileSpeaker", "MobileSpeaker");
			}
			set
			{
                // A non-null collection is handed to InitializeRelatedCollection; with XML
                // serialization, items appear as MobileSpeaker elements inside Speakers.
                if ((value != null))
                {
				    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileSpeaker>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionSpeakersToMobileSpeaker", "MobileSpeaker", value);
                }
			}
		}
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
		[global::System.Xml.Serialization.XmlArray("Sponsors")]
		[global::System.Xml.Serialization.SoapIgnore()]
		[global::System.Xml.Serialization.XmlArrayItem(ElementName="MobileSponsor", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileSponsor))]
		[global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute(@"Milerel.DataServices.EF.Model.Base.DataModel", @"MobileMeetingSessionSponsorsToMobileSponsor", @"MobileSponsor")]
		public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileSponsor> Sponsors
		{
			get
			{
				// Sponsors returns the manager's live collection of MobileSponsor items for this
				// session, so changes to it are tracked like the other collections.
				return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileSponsor>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionSponsorsToMobileSponsor", "MobileSponsor");
			}
			set
			{
                // The null guard mirrors the other navigation setters: only a non-null collection
                // is passed on, and null leaves the existing Sponsors collection in place.
                if ((value != null))
                {
				    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileSponsor>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionSponsorsToMobileSponsor", "MobileSponsor", value);
                }
			}
		}

        #endregion
    }

	#endregion
}
