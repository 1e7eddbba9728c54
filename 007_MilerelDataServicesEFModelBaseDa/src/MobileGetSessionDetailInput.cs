/*
 * Holds one keyed set of a 64-bit session number, customer identifiers and a rate-structure string
 * as an Entity Framework entity type that can go through DataContract, XML or binary
 * serialization. The static factory fills all six scalars through their setters. Alternatively,
 * callers assign properties one by one on an object made with new. Each setter skips equal values,
 * and on a change it brackets the write with changing and changed notices and passes the value
 * through StructuralObject.SetValidValue. InternalKey is the entity key and the only property that
 * rejects null.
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
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetSessionDetailInput")]
    [global::System.Serializable()]
    public class MobileGetSessionDetailInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetSessionDetailInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="sessionID">Initial value of the sessionID property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="QualifiedRateStructure">Initial value of the QualifiedRateStructure property.</param>
        public static MobileGetSessionDetailInput CreateMobileGetSessionDetailInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 sessionID, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String QualifiedRateStructure)
        {
            // All fields start at their defaults, so the object has a null key until the next
            // assignment.
            MobileGetSessionDetailInput mobileGetSessionDetailInput = new MobileGetSessionDetailInput();
            mobileGetSessionDetailInput.InternalKey = InternalKey;
            mobileGetSessionDetailInput.NavigationKey = NavigationKey;
            // The Int64 argument widens to long?, so a factory-built object always has a sessionID
            // number, never null. The full 64-bit range is kept, with no narrowing.
            mobileGetSessionDetailInput.sessionID = sessionID;
            mobileGetSessionDetailInput.MasterCustomerId = MasterCustomerId;
            // SubCustomerId likewise becomes a non-null int? here. Only a later property write can
            // make it null.
            mobileGetSessionDetailInput.SubCustomerId = SubCustomerId;
            // QualifiedRateStructure is stored as passed, including null. The factory does not
            // check its content.
            mobileGetSessionDetailInput.QualifiedRateStructure = QualifiedRateStructure;
            return mobileGetSessionDetailInput;
        }
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey
        {
            // The getter returns the field unchecked, so an instance created with new gives null
            // until a key is set.
            get
            {
                return this._InternalKey;
            }
            set
            {
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false makes a null key throw here, after the changing notice has
                    // fired and before the field changes.
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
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
                // String != compares contents, so the same NavigationKey text written again skips
                // both notices.
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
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
        public global::System.Nullable<global::System.Int64> sessionID
        {
            get
            {
                // The getter returns null when sessionID was never set or was cleared; otherwise
                // it returns the stored number.
                return this._sessionID;
            }
            set
            {
                // Lifted comparison on long?: null to 42 and 42 to null are changes, while 42 to
                // 42 is skipped.
                if (this._sessionID != value)
                {
                    this.ReportPropertyChanging("sessionID");
                    // The nullable overload of SetValidValue has no null flag, so any long value
                    // or null is stored.
                    this._sessionID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("sessionID");
                }
            }
        }
        /// <summary>
        /// Backing field for sessionID. Only the sessionID setter writes it.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _sessionID;
    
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
                // MasterCustomerId follows the same gate as the other strings: equal content
                // raises nothing, and null is accepted.
                if (this._MasterCustomerId != value)
                {
                    this.ReportPropertyChanging("MasterCustomerId");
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
                // Moving SubCustomerId from a number to null counts as a change and is reported,
                // because lifted != treats null as unequal to every number.
                if (this._SubCustomerId != value)
                {
                    this.ReportPropertyChanging("SubCustomerId");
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
        public string QualifiedRateStructure
        {
            get
            {
                return this._QualifiedRateStructure;
            }
            set
            {
                // String comparison is ordinal, so values that differ only in letter case count as
                // a change and are reported.
                if (this._QualifiedRateStructure != value)
                {
                    this.ReportPropertyChanging("QualifiedRateStructure");
                    this._QualifiedRateStructure = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("QualifiedRateStructure");
                }
            }
        }
        /// <summary>
        /// This is the last field. The class declares no navigation collections, so its own state
        /// is these six fields plus whatever the base type keeps.
        /// </summary>
        private string _QualifiedRateStructure;
        #region Navigation Properties
    
        #endregion
    
    }

    #endregion

    #region ComplexTypes

    #endregion
    
    #region Enums

    #endregion
}
