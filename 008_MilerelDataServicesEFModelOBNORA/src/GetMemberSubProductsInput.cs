/*
 * Holds the inputs for looking up the subproducts of one membership product as an Entity Framework
 * entity that can also travel through WCF data contracts and binary serialization. Callers either
 * use the static factory, which assigns every value through the public setters, or set properties
 * one at a time. Each setter ignores a value equal to the current one. Otherwise it wraps the
 * write in change notifications so a tracking context records the edit. InternalKey is the entity
 * key, and it is the only string here that refuses null.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;

    /// <summary>
    /// Container of information about the input needed to obtain subproducs of a membership (ie chapters, sections)
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberSubProductsInput")]
    public partial class GetMemberSubProductsInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMemberSubProductsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MembershipProductId">Initial value of the MembershipProductId property.</param>
        /// <param name="LanguageCode">Initial value of the LanguageCode property.</param>
        public static GetMemberSubProductsInput CreateGetMemberSubProductsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 MembershipProductId, global::System.String LanguageCode)
        {
            // Values go through the setters rather than the fields, so validation and
            // notifications apply. A null InternalKey throws at the next line, before any other
            // value is stored.
            GetMemberSubProductsInput getMemberSubProductsInput = new GetMemberSubProductsInput();
            getMemberSubProductsInput.InternalKey = InternalKey;
            getMemberSubProductsInput.NavigationKey = NavigationKey;
            getMemberSubProductsInput.MembershipProductId = MembershipProductId;
            getMemberSubProductsInput.LanguageCode = LanguageCode;
            return getMemberSubProductsInput;
        }
        
        #endregion
        
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public string InternalKey
        {
            // Returns the stored key with no checks; on an object built with the parameterless
            // constructor and never assigned, this is null.
            get
            {
                return this._InternalKey;
            }
            set
            {
                // String inequality compares text, so assigning an equal string, even a different
                // instance, leaves the field alone and raises no notifications.
                if (this._InternalKey != value)
                {
                    // The Changing report must precede the write and the Changed report must
                    // follow it, so the tracker can see the old and new values. The name passed
                    // must match the property name exactly.
                    this.ReportPropertyChanging("InternalKey");
                    // The false argument marks the value as required: SetValidValue throws a
                    // ConstraintException for null, which agrees with IsNullable=false on the key
                    // attribute.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                // Assigning null when the field is already null compares equal, so nothing is
                // reported.
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // The true argument lets null through, so NavigationKey can be cleared.
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
        
        /// <summary>
        /// The id of the membership product
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        [DataMember()]
        public global::System.Int64 MembershipProductId
        {
            get
            {
                return this._MembershipProductId;
            }
            set
            {
                // Comparison of a long is numeric, so assigning 42 to a property that already
                // holds 42 produces no change report.
                if (this._MembershipProductId != value)
                {
                    this.ReportPropertyChanging("MembershipProductId");
                    // A long cannot be null, so the value-type overload of SetValidValue has
                    // nothing to reject and returns the value as given.
                    this._MembershipProductId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MembershipProductId");
                }
            }
        }
        private global::System.Int64 _MembershipProductId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string LanguageCode
        {
            get
            {
                return this._LanguageCode;
            }
            set
            {
                if (this._LanguageCode != value)
                {
                    this.ReportPropertyChanging("LanguageCode");
                    // Nullable like NavigationKey: null is accepted and stored, and no format or
                    // length check is applied to the code.
                    this._LanguageCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("LanguageCode");
                }
            }
        }
        private string _LanguageCode;

        #endregion
    
    }
}
