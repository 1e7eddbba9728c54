/*
 * Holds one keyed set of customer identifiers, paging numbers and a subsystem string as an Entity
 * Framework entity type that can go through DataContract, XML or binary serialization. Callers can
 * use the static factory, which fills every scalar in one call, or set the properties one at a
 * time. Each setter compares the new value with the stored field. Only on a real change does it
 * wrap the write in the inherited ReportPropertyChanging and ReportPropertyChanged calls and pass
 * the value through StructuralObject.SetValidValue. InternalKey is the entity key and is declared
 * non-nullable; every other scalar here accepts null.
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
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetPurchaseHistoryInput")]
    [global::System.Serializable()]
    public class MobileGetPurchaseHistoryInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetPurchaseHistoryInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="ItemsPerPage">Initial value of the ItemsPerPage property.</param>
        /// <param name="Subsystem">Initial value of the Subsystem property.</param>
        public static MobileGetPurchaseHistoryInput CreateMobileGetPurchaseHistoryInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Int32 StartIndex, global::System.Int32 ItemsPerPage, global::System.String Subsystem)
        {
            // The factory takes plain Int32 arguments for properties typed as nullable ints, so an
            // instance built here always has numbers in SubCustomerId, StartIndex and
            // ItemsPerPage. Only a later property write can make them null.
            MobileGetPurchaseHistoryInput mobileGetPurchaseHistoryInput = new MobileGetPurchaseHistoryInput();
            // The factory assigns through the property setters, not the fields, so each value is
            // validated and reported. A null InternalKey makes this call throw before any object
            // is returned.
            mobileGetPurchaseHistoryInput.InternalKey = InternalKey;
            mobileGetPurchaseHistoryInput.NavigationKey = NavigationKey;
            mobileGetPurchaseHistoryInput.MasterCustomerId = MasterCustomerId;
            // Example: passing 0 stores a nullable int holding 0, which is distinct from null. A
            // later write of null to SubCustomerId therefore counts as a change and is reported.
            mobileGetPurchaseHistoryInput.SubCustomerId = SubCustomerId;
            mobileGetPurchaseHistoryInput.StartIndex = StartIndex;
            mobileGetPurchaseHistoryInput.ItemsPerPage = ItemsPerPage;
            mobileGetPurchaseHistoryInput.Subsystem = Subsystem;
            return mobileGetPurchaseHistoryInput;
        }
        #endregion
    
        /// <summary>
        /// This attribute uniquely identifies this object instance when combined with VO Name.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string InternalKey
        {
            // The getter returns the stored key unchecked. It can still be null on an object
            // created with new and never assigned, because the null check runs only in the setter.
            get
            {
                return this._InternalKey;
            }
            set
            {
                // String != compares contents, not references. Assigning an equal string, even a
                // different instance, skips the block and raises no notifications.
                if (this._InternalKey != value)
                {
                    // The changing notice is raised before the field is written and the changed
                    // notice after it, so anything listening sees the old value first and the new
                    // value second. Dropping or swapping either call breaks that pairing.
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false marks the value as non-nullable, so null throws here. By then
                    // the changing notice has already been raised, but the field still holds the
                    // old key.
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
        /// The navigation path for this object the business service input.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                // On an equal value the setter returns without touching the field, so repeated
                // identical writes cost no notifications.
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true allows null, so NavigationKey can be cleared. Any other string
                    // is stored as given.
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
                    // Null is accepted here and stored as null, the same as for the other nullable
                    // string properties in this class.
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
                // Lifted != on int? treats two nulls as equal and treats null as unequal to any
                // number. So null to 5 and 5 to null are reported, while 5 to 5 and null to null
                // are skipped.
                if (this._SubCustomerId != value)
                {
                    this.ReportPropertyChanging("SubCustomerId");
                    // The nullable overload of SetValidValue has no null flag, so any int value or
                    // null is stored.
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
        public global::System.Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return this._StartIndex;
            }
            set
            {
                // The setter checks StartIndex only for change, not for range or against
                // ItemsPerPage, so negative values are stored as given.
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
                // Example: with ItemsPerPage at 20, assigning 20 again is skipped. Assigning 25
                // raises the changing notice, stores 25, then raises the changed notice.
                if (this._ItemsPerPage != value)
                {
                    this.ReportPropertyChanging("ItemsPerPage");
                    this._ItemsPerPage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ItemsPerPage");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _ItemsPerPage;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Subsystem
        {
            get
            {
                return this._Subsystem;
            }
            set
            {
                // String comparison is ordinal, so two Subsystem values that differ only in letter
                // case count as a change.
                if (this._Subsystem != value)
                {
                    this.ReportPropertyChanging("Subsystem");
                    // The property name string given to both report calls must match the property
                    // exactly, because changes are reported under that name. Renaming the property
                    // without updating these strings would report it under the old name.
                    this._Subsystem = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Subsystem");
                }
            }
        }
        /// <summary>
        /// This is the last scalar field. The class declares no navigation collections, so its own
        /// state is these seven fields plus whatever the base type keeps.
        /// </summary>
        private string _Subsystem;
        #region Navigation Properties
    
        #endregion
    
    }

    #endregion

    #region ComplexTypes

    #endregion
    
    #region Enums

    #endregion
}
