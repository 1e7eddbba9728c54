/*
 * Holds one keyed set of customer and organization identifiers plus paging numbers as an Entity
 * Framework entity type that can go through DataContract, XML or binary serialization. The static
 * factory fills all eight scalars through their setters. Alternatively, callers set properties one
 * at a time on an object made with new. Every setter skips equal values, and on a change it raises
 * a changing notice, stores the value through StructuralObject.SetValidValue and raises a changed
 * notice. Only InternalKey rejects null; the other seven properties accept it.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts

    #endregion

    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetRelationshipsInput")]
    [global::System.Serializable()]
    public class MobileGetRelationshipsInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetRelationshipsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="OrgId">Initial value of the OrgId property.</param>
        /// <param name="OrgUnitId">Initial value of the OrgUnitId property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="ItemsPerPage">Initial value of the ItemsPerPage property.</param>
        public static MobileGetRelationshipsInput CreateMobileGetRelationshipsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String OrgId, global::System.String OrgUnitId, global::System.Int32 StartIndex, global::System.Int32 ItemsPerPage)
        {
            // The object starts with every field at its default, so InternalKey is null until the
            // next line assigns it.
            MobileGetRelationshipsInput mobileGetRelationshipsInput = new MobileGetRelationshipsInput();
            // This runs through the key's setter, so a null InternalKey argument throws here and
            // no object is returned.
            mobileGetRelationshipsInput.InternalKey = InternalKey;
            mobileGetRelationshipsInput.NavigationKey = NavigationKey;
            mobileGetRelationshipsInput.MasterCustomerId = MasterCustomerId;
            // The Int32 argument widens to int?, so SubCustomerId, StartIndex and ItemsPerPage are
            // never null on a factory-built object. The string properties keep whatever is passed,
            // null included.
            mobileGetRelationshipsInput.SubCustomerId = SubCustomerId;
            // OrgId and OrgUnitId are stored separately. Nothing in this class requires one when
            // the other is present, or checks that they agree.
            mobileGetRelationshipsInput.OrgId = OrgId;
            mobileGetRelationshipsInput.OrgUnitId = OrgUnitId;
            mobileGetRelationshipsInput.StartIndex = StartIndex;
            // Example: StartIndex 10 and ItemsPerPage 25 are stored exactly as 10 and 25. The
            // class does no paging arithmetic itself.
            mobileGetRelationshipsInput.ItemsPerPage = ItemsPerPage;
            return mobileGetRelationshipsInput;
        }
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string InternalKey
        {
            // The getter returns the field with no check, so an instance created with new returns
            // null until a key is assigned.
            get
            {
                return this._InternalKey;
            }
            set
            {
                // String != compares contents. Writing the same key text again is a no-op with no
                // notifications.
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw on null. The changing notice on the
                    // line above has already fired by then, but the field keeps its old key.
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key. Only the InternalKey setter writes it.
        /// </summary>
        private string _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                // The changing and changed notices are raised only inside this guard, so they
                // always come as a pair around a real change.
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true lets NavigationKey be cleared to null. Non-null strings are
                    // stored as given.
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string MasterCustomerId
        {
            get
            {
                return this._MasterCustomerId;
            }
            set
            {
                if (this._MasterCustomerId != value)
                {
                    this.ReportPropertyChanging("MasterCustomerId");
                    // MasterCustomerId accepts null and is stored as given. Its format is not
                    // checked here.
                    this._MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private string _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return this._SubCustomerId;
            }
            set
            {
                // Lifted comparison on int?: null to 7 and 7 to null are changes, while 7 to 7 and
                // null to null are skipped.
                if (this._SubCustomerId != value)
                {
                    this.ReportPropertyChanging("SubCustomerId");
                    // The nullable overload of SetValidValue has no null flag, so any int or null
                    // is stored.
                    this._SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string OrgId
        {
            get
            {
                return this._OrgId;
            }
            set
            {
                // OrgId changes are reported under the name OrgId only. Nothing is raised for
                // OrgUnitId even if the two are meant to move together.
                if (this._OrgId != value)
                {
                    this.ReportPropertyChanging("OrgId");
                    // The argument true permits null, so OrgId can be cleared independently of
                    // OrgUnitId.
                    this._OrgId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrgId");
                }
            }
        }
        /// <summary>
        /// Backing field for OrgId. Only the OrgId setter writes it.
        /// </summary>
        private string _OrgId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string OrgUnitId
        {
            get
            {
                return this._OrgUnitId;
            }
            set
            {
                if (this._OrgUnitId != value)
                {
                    this.ReportPropertyChanging("OrgUnitId");
                    // OrgUnitId accepts null and any string. It is not checked against OrgId.
                    this._OrgUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrgUnitId");
                }
            }
        }
        /// <summary>
        /// Backing field for OrgUnitId. Only the OrgUnitId setter writes it.
        /// </summary>
        private string _OrgUnitId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return this._StartIndex;
            }
            set
            {
                // The setter compares StartIndex only for change. Negative numbers or values past
                // any result count are stored without complaint.
                if (this._StartIndex != value)
                {
                    this.ReportPropertyChanging("StartIndex");
                    this._StartIndex = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("StartIndex");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _StartIndex;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> ItemsPerPage
        {
            get
            {
                return this._ItemsPerPage;
            }
            set
            {
                // Example: with ItemsPerPage at 20, assigning 20 again raises nothing. Assigning 0
                // is a change and is stored as 0; no minimum is enforced.
                if (this._ItemsPerPage != value)
                {
                    this.ReportPropertyChanging("ItemsPerPage");
                    this._ItemsPerPage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    // The report name must match the property name exactly, because listeners see
                    // the change under this string.
                    this.ReportPropertyChanged("ItemsPerPage");
                }
            }
        }
        /// <summary>
        /// This is the last scalar field. The class declares no navigation collections, so its own
        /// state is these eight fields plus whatever the base type keeps.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _ItemsPerPage;
        #region Navigation Properties
    
        #endregion
    
    }

    #endregion

    #region ComplexTypes

    #endregion
    
    #region Enums

    #endregion
}
