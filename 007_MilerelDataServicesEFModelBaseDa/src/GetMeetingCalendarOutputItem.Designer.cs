#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingCalendarOutputItem")]
    public partial class GetMeetingCalendarOutputItem : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingCalendarOutputItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        public static GetMeetingCalendarOutputItem CreateGetMeetingCalendarOutputItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductID, global::System.String ProductCode, global::System.String ParentProduct, global::System.String ProductTypeCode, global::System.String ProductName, global::System.String EventIconFileName, global::System.Boolean Cancelled, global::System.Boolean AvailableForWaitlist, global::System.Boolean MembersOnly, global::System.DateTime MeetingBeginDate, global::System.DateTime MeetingEndDate, global::System.String Location, global::System.Int16 LimitedSeatsThreshold, global::System.Boolean SoldOut, global::System.Boolean AddToCart, global::System.String TimeZone, global::System.DateTime RegistrationOpenDate, global::System.DateTime RegistrationCloseDate, global::System.String TimeZoneID, global::System.String ProductURL, global::System.String ProductImage, global::System.String PageURLMask, global::System.Boolean InviteOnly)
        {
            GetMeetingCalendarOutputItem getMeetingCalendarOutputItem = new GetMeetingCalendarOutputItem();
            getMeetingCalendarOutputItem.InternalKey = InternalKey;
            getMeetingCalendarOutputItem.NavigationKey = NavigationKey;
            getMeetingCalendarOutputItem.ProductID = ProductID;
            getMeetingCalendarOutputItem.ProductCode = ProductCode;
            getMeetingCalendarOutputItem.ParentProduct = ParentProduct;
            getMeetingCalendarOutputItem.ProductTypeCode = ProductTypeCode;
            getMeetingCalendarOutputItem.ProductName = ProductName;
            getMeetingCalendarOutputItem.EventIconFileName = EventIconFileName;
            getMeetingCalendarOutputItem.Cancelled = Cancelled;
            getMeetingCalendarOutputItem.AvailableForWaitlist = AvailableForWaitlist;
            getMeetingCalendarOutputItem.MembersOnly = MembersOnly;
            getMeetingCalendarOutputItem.MeetingBeginDate = MeetingBeginDate;
            getMeetingCalendarOutputItem.MeetingEndDate = MeetingEndDate;
            getMeetingCalendarOutputItem.Location = Location;
            getMeetingCalendarOutputItem.LimitedSeatsThreshold = LimitedSeatsThreshold;
            getMeetingCalendarOutputItem.SoldOut = SoldOut;
            getMeetingCalendarOutputItem.AddToCart = AddToCart;
            getMeetingCalendarOutputItem.TimeZone = TimeZone;
            getMeetingCalendarOutputItem.RegistrationOpenDate = RegistrationOpenDate;
            getMeetingCalendarOutputItem.RegistrationCloseDate = RegistrationCloseDate;
            getMeetingCalendarOutputItem.TimeZoneID = TimeZoneID;
            getMeetingCalendarOutputItem.ProductURL = ProductURL;
            getMeetingCalendarOutputItem.ProductImage = ProductImage;
            getMeetingCalendarOutputItem.PageURLMask = PageURLMask;
            getMeetingCalendarOutputItem.InviteOnly = InviteOnly;
            return getMeetingCalendarOutputItem;
        }

        #endregion
        #region Primitive Properties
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
                    if (_InternalKey != value)
                    {
                        OnInternalKeyChanging(value);
                        ReportPropertyChanging("InternalKey");
                        _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                        ReportPropertyChanged("InternalKey");
                        OnInternalKeyChanged();
                    }
                }
            }
            private global::System.String _InternalKey;
            partial void OnInternalKeyChanging(global::System.String value);
            partial void OnInternalKeyChanged();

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
                        OnNavigationKeyChanging(value);
                        ReportPropertyChanging("NavigationKey");
                        _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("NavigationKey");
                        OnNavigationKeyChanged();
                    }
                }
            }
            private global::System.String _NavigationKey;
            partial void OnNavigationKeyChanging(global::System.String value);
            partial void OnNavigationKeyChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            public global::System.Nullable<global::System.Int64> ProductID
            {
                get
                {
                    return _ProductID;
                }
                set
                {
                    if (_ProductID != value)
                    {
                        OnProductIDChanging(value);
                        ReportPropertyChanging("ProductID");
                        _ProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("ProductID");
                        OnProductIDChanged();
                    }
                }
            }
            private global::System.Nullable<global::System.Int64> _ProductID;
            partial void OnProductIDChanging(global::System.Nullable<global::System.Int64> value);
            partial void OnProductIDChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            public global::System.String ProductCode
            {
                get
                {
                    return _ProductCode;
                }
                set
                {
                    if (_ProductCode != value)
                    {
                        OnProductCodeChanging(value);
                        ReportPropertyChanging("ProductCode");
                        _ProductCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("ProductCode");
                        OnProductCodeChanged();
                    }
                }
            }
            private global::System.String _ProductCode;
            partial void OnProductCodeChanging(global::System.String value);
            partial void OnProductCodeChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            public global::System.String ParentProduct
            {
                get
                {
                    return _ParentProduct;
                }
                set
                {
                    if (_ParentProduct != value)
                    {
                        OnParentProductChanging(value);
                        ReportPropertyChanging("ParentProduct");
                        _ParentProduct = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("ParentProduct");
                        OnParentProductChanged();
                    }
                }
            }
            private global::System.String _ParentProduct;
            partial void OnParentProductChanging(global::System.String value);
            partial void OnParentProductChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            public global::System.String ProductTypeCode
            {
                get
                {
                    return _ProductTypeCode;
                }
                set
                {
                    if (_ProductTypeCode != value)
                    {
                        OnProductTypeCodeChanging(value);
                        ReportPropertyChanging("ProductTypeCode");
                        _ProductTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("ProductTypeCode");
                        OnProductTypeCodeChanged();
                    }
                }
            }
            private global::System.String _ProductTypeCode;
            partial void OnProductTypeCodeChanging(global::System.String value);
            partial void OnProductTypeCodeChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            public global::System.String ProductName
            {
                get
                {
                    return _ProductName;
                }
                set
                {
                    if (_ProductName != value)
                    {
                        OnProductNameChanging(value);
                        ReportPropertyChanging("ProductName");
                        _ProductName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("ProductName");
                        OnProductNameChanged();
                    }
                }
            }
            private global::System.String _ProductName;
            partial void OnProductNameChanging(global::System.String value);
            partial void OnProductNameChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            public global::System.String EventIconFileName
            {
                get
                {
                    return _EventIconFileName;
                }
                set
                {
                    if (_EventIconFileName != value)
                    {
                        OnEventIconFileNameChanging(value);
                        ReportPropertyChanging("EventIconFileName");
                        _EventIconFileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("EventIconFileName");
                        OnEventIconFileNameChanged();
                    }
                }
            }
            private global::System.String _EventIconFileName;
            partial void OnEventIconFileNameChanging(global::System.String value);
            partial void OnEventIconFileNameChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
            public global::System.Boolean Cancelled
            {
                get
                {
                    return _Cancelled;
                }
                set
                {
                    if (_Cancelled != value)
                    {
                        OnCancelledChanging(value);
                        ReportPropertyChanging("Cancelled");
                        _Cancelled = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("Cancelled");
                        OnCancelledChanged();
                    }
                }
            }
            private global::System.Boolean _Cancelled;
            partial void OnCancelledChanging(global::System.Boolean value);
            partial void OnCancelledChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
            public global::System.Boolean AvailableForWaitlist
            {
                get
                {
                    return _AvailableForWaitlist;
                }
                set
                {
                    if (_AvailableForWaitlist != value)
                    {
                        OnAvailableForWaitlistChanging(value);
                        ReportPropertyChanging("AvailableForWaitlist");
                        _AvailableForWaitlist = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("AvailableForWaitlist");
                        OnAvailableForWaitlistChanged();
                    }
                }
            }
            private global::System.Boolean _AvailableForWaitlist;
            partial void OnAvailableForWaitlistChanging(global::System.Boolean value);
            partial void OnAvailableForWaitlistChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
            public global::System.Boolean MembersOnly
            {
                get
                {
                    return _MembersOnly;
                }
                set
                {
                    if (_MembersOnly != value)
                    {
                        OnMembersOnlyChanging(value);
                        ReportPropertyChanging("MembersOnly");
                        _MembersOnly = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("MembersOnly");
                        OnMembersOnlyChanged();
                    }
                }
            }
            private global::System.Boolean _MembersOnly;
            partial void OnMembersOnlyChanging(global::System.Boolean value);
            partial void OnMembersOnlyChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            public global::System.Nullable<global::System.DateTime> MeetingBeginDate
            {
                get
                {
                    return _MeetingBeginDate;
                }
                set
                {
                    if (_MeetingBeginDate != value)
                    {
                        OnMeetingBeginDateChanging(value);
                        ReportPropertyChanging("MeetingBeginDate");
                        _MeetingBeginDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("MeetingBeginDate");
                        OnMeetingBeginDateChanged();
                    }
                }
            }
            private global::System.Nullable<global::System.DateTime> _MeetingBeginDate;
            partial void OnMeetingBeginDateChanging(global::System.Nullable<global::System.DateTime> value);
            partial void OnMeetingBeginDateChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            public global::System.Nullable<global::System.DateTime> MeetingEndDate
            {
                get
                {
                    return _MeetingEndDate;
                }
                set
                {
                    if (_MeetingEndDate != value)
                    {
                        OnMeetingEndDateChanging(value);
                        ReportPropertyChanging("MeetingEndDate");
                        _MeetingEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("MeetingEndDate");
                        OnMeetingEndDateChanged();
                    }
                }
            }
            private global::System.Nullable<global::System.DateTime> _MeetingEndDate;
            partial void OnMeetingEndDateChanging(global::System.Nullable<global::System.DateTime> value);
            partial void OnMeetingEndDateChanged();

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
                        OnLocationChanging(value);
                        ReportPropertyChanging("Location");
                        _Location = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("Location");
                        OnLocationChanged();
                    }
                }
            }
            private global::System.String _Location;
            partial void OnLocationChanging(global::System.String value);
            partial void OnLocationChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            public global::System.Nullable<global::System.Int16> LimitedSeatsThreshold
            {
                get
                {
                    return _LimitedSeatsThreshold;
                }
                set
                {
                    if (_LimitedSeatsThreshold != value)
                    {
                        OnLimitedSeatsThresholdChanging(value);
                        ReportPropertyChanging("LimitedSeatsThreshold");
                        _LimitedSeatsThreshold = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("LimitedSeatsThreshold");
                        OnLimitedSeatsThresholdChanged();
                    }
                }
            }
            private global::System.Nullable<global::System.Int16> _LimitedSeatsThreshold;
            partial void OnLimitedSeatsThresholdChanging(global::System.Nullable<global::System.Int16> value);
            partial void OnLimitedSeatsThresholdChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
            public global::System.Boolean SoldOut
            {
                get
                {
                    return _SoldOut;
                }
                set
                {
                    if (_SoldOut != value)
                    {
                        OnSoldOutChanging(value);
                        ReportPropertyChanging("SoldOut");
                        _SoldOut = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("SoldOut");
                        OnSoldOutChanged();
                    }
                }
            }
            private global::System.Boolean _SoldOut;
            partial void OnSoldOutChanging(global::System.Boolean value);
            partial void OnSoldOutChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            public global::System.Nullable<global::System.Boolean> AddToCart
            {
                get
                {
                    return _AddToCart;
                }
                set
                {
                    if (_AddToCart != value)
                    {
                        OnAddToCartChanging(value);
                        ReportPropertyChanging("AddToCart");
                        _AddToCart = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("AddToCart");
                        OnAddToCartChanged();
                    }
                }
            }
            private global::System.Nullable<global::System.Boolean> _AddToCart;
            partial void OnAddToCartChanging(global::System.Nullable<global::System.Boolean> value);
            partial void OnAddToCartChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            public global::System.String TimeZone
            {
                get
                {
                    return _TimeZone;
                }
                set
                {
                    if (_TimeZone != value)
                    {
                        OnTimeZoneChanging(value);
                        ReportPropertyChanging("TimeZone");
                        _TimeZone = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("TimeZone");
                        OnTimeZoneChanged();
                    }
                }
            }
            private global::System.String _TimeZone;
            partial void OnTimeZoneChanging(global::System.String value);
            partial void OnTimeZoneChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            public global::System.Nullable<global::System.DateTime> RegistrationOpenDate
            {
                get
                {
                    return _RegistrationOpenDate;
                }
                set
                {
                    if (_RegistrationOpenDate != value)
                    {
                        OnRegistrationOpenDateChanging(value);
                        ReportPropertyChanging("RegistrationOpenDate");
                        _RegistrationOpenDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("RegistrationOpenDate");
                        OnRegistrationOpenDateChanged();
                    }
                }
            }
            private global::System.Nullable<global::System.DateTime> _RegistrationOpenDate;
            partial void OnRegistrationOpenDateChanging(global::System.Nullable<global::System.DateTime> value);
            partial void OnRegistrationOpenDateChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            public global::System.Nullable<global::System.DateTime> RegistrationCloseDate
            {
                get
                {
                    return _RegistrationCloseDate;
                }
                set
                {
                    if (_RegistrationCloseDate != value)
                    {
                        OnRegistrationCloseDateChanging(value);
                        ReportPropertyChanging("RegistrationCloseDate");
                        _RegistrationCloseDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("RegistrationCloseDate");
                        OnRegistrationCloseDateChanged();
                    }
                }
            }
            private global::System.Nullable<global::System.DateTime> _RegistrationCloseDate;
            partial void OnRegistrationCloseDateChanging(global::System.Nullable<global::System.DateTime> value);
            partial void OnRegistrationCloseDateChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            public global::System.String TimeZoneID
            {
                get
                {
                    return _TimeZoneID;
                }
                set
                {
                    if (_TimeZoneID != value)
                    {
                        OnTimeZoneIDChanging(value);
                        ReportPropertyChanging("TimeZoneID");
                        _TimeZoneID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("TimeZoneID");
                        OnTimeZoneIDChanged();
                    }
                }
            }
            private global::System.String _TimeZoneID;
            partial void OnTimeZoneIDChanging(global::System.String value);
            partial void OnTimeZoneIDChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            public global::System.String ProductURL
            {
                get
                {
                    return _ProductURL;
                }
                set
                {
                    if (_ProductURL != value)
                    {
                        OnProductURLChanging(value);
                        ReportPropertyChanging("ProductURL");
                        _ProductURL = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("ProductURL");
                        OnProductURLChanged();
                    }
                }
            }
            private global::System.String _ProductURL;
            partial void OnProductURLChanging(global::System.String value);
            partial void OnProductURLChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            public global::System.String ProductImage
            {
                get
                {
                    return _ProductImage;
                }
                set
                {
                    if (_ProductImage != value)
                    {
                        OnProductImageChanging(value);
                        ReportPropertyChanging("ProductImage");
                        _ProductImage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("ProductImage");
                        OnProductImageChanged();
                    }
                }
            }
            private global::System.String _ProductImage;
            partial void OnProductImageChanging(global::System.String value);
            partial void OnProductImageChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            public global::System.String PageURLMask
            {
                get
                {
                    return _PageURLMask;
                }
                set
                {
                    if (_PageURLMask != value)
                    {
                        OnPageURLMaskChanging(value);
                        ReportPropertyChanging("PageURLMask");
                        _PageURLMask = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                        ReportPropertyChanged("PageURLMask");
                        OnPageURLMaskChanged();
                    }
                }
            }
            private global::System.String _PageURLMask;
            partial void OnPageURLMaskChanging(global::System.String value);
            partial void OnPageURLMaskChanged();

            [global::System.Runtime.Serialization.DataMemberAttribute()]
            [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
            public global::System.Boolean InviteOnly
            {
                get
                {
                    return _InviteOnly;
                }
                set
                {
                    if (_InviteOnly != value)
                    {
                        OnInviteOnlyChanging(value);
                        ReportPropertyChanging("InviteOnly");
                        _InviteOnly = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                        ReportPropertyChanged("InviteOnly");
                        OnInviteOnlyChanged();
                    }
                }
            }
            private global::System.Boolean _InviteOnly;
            partial void OnInviteOnlyChanging(global::System.Boolean value);
            partial void OnInviteOnlyChanged();

        #endregion
    
        #region Navigation Properties
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [global::System.Xml.Serialization.XmlIgnore()]
            [global::System.Xml.Serialization.SoapIgnore()]
            [global::System.Runtime.Serialization.DataMemberAttribute()]    
            [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingCalendarOutputCalendarItemsToGetMeetingCalendarOutputItem", "GetMeetingCalendarOutput")]
            public GetMeetingCalendarOutput CalendarItems
            {
                get
                {
                    return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputCalendarItemsToGetMeetingCalendarOutputItem", "GetMeetingCalendarOutput").Value;
                }
                set
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputCalendarItemsToGetMeetingCalendarOutputItem", "GetMeetingCalendarOutput").Value = value;
                }
            }
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [global::System.Runtime.Serialization.DataMemberAttribute()]    
            [global::System.ComponentModel.Browsable(false)]
            public global::System.Data.Objects.DataClasses.EntityReference<GetMeetingCalendarOutput> CalendarItemsReference
            {
                get
                {
                    return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputCalendarItemsToGetMeetingCalendarOutputItem", "GetMeetingCalendarOutput");
                }
                set
                {
                    if ((value != null))
                    {
                        ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingCalendarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputCalendarItemsToGetMeetingCalendarOutputItem", "GetMeetingCalendarOutput", value);
                    }
                }
            }
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [global::System.Xml.Serialization.XmlArray("MeetingSponsorItems")]
            [global::System.Xml.Serialization.XmlArrayItem(ElementName = "GetMeetingCalendarOutputSponsorItem", Type = typeof(GetMeetingCalendarOutputSponsorItem))]
            [global::System.Xml.Serialization.SoapIgnore()]
            [global::System.Runtime.Serialization.DataMemberAttribute()]    
            [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingCalendarOutputItemMeetingSponsorItemsToGetMeetingCalendarOutputSponsorItem", "GetMeetingCalendarOutputSponsorItem")]
            public global::System.Data.Objects.DataClasses.EntityCollection<GetMeetingCalendarOutputSponsorItem> MeetingSponsorItems
            {
                get
                {
                    return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingCalendarOutputSponsorItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputItemMeetingSponsorItemsToGetMeetingCalendarOutputSponsorItem", "GetMeetingCalendarOutputSponsorItem");
                }
                set
                {
                    if ((value != null))
                    {
                        ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingCalendarOutputSponsorItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputItemMeetingSponsorItemsToGetMeetingCalendarOutputSponsorItem", "GetMeetingCalendarOutputSponsorItem", value);
                    }
                }
            }
            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [global::System.Xml.Serialization.XmlArray("MeetingCeCreditItems")]
            [global::System.Xml.Serialization.XmlArrayItem(ElementName = "GetMeetingCalendarOutputCeCreditItem", Type = typeof(GetMeetingCalendarOutputCeCreditItem))]
            [global::System.Xml.Serialization.SoapIgnore()]
            [global::System.Runtime.Serialization.DataMemberAttribute()]    
            [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingCalendarOutputItemMeetingCeCreditItemsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputCeCreditItem")]
            public global::System.Data.Objects.DataClasses.EntityCollection<GetMeetingCalendarOutputCeCreditItem> MeetingCeCreditItems
            {
                get
                {
                    return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingCalendarOutputCeCreditItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputItemMeetingCeCreditItemsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputCeCreditItem");
                }
                set
                {
                    if ((value != null))
                    {
                        ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingCalendarOutputCeCreditItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputItemMeetingCeCreditItemsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputCeCreditItem", value);
                    }
                }
            }

        #endregion
    }
}

#pragma warning restore 1591
