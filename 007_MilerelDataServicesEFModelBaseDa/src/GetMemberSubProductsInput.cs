/*
 * Carries four input values for a sub-product lookup as an Entity Framework entity: a required key
 * string, an optional navigation string, a product id and a language code. Instances are built by
 * the static factory or by a serializer. Each setter stores a value only when it differs from the
 * current one, and wraps the store in the changing and changed notifications inherited through the
 * base type. String values pass through StructuralObject.SetValidValue, which enforces the null
 * rule each mapping declares.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    
    /// <summary>
    /// Maps the class to the EDM entity type of the same name. Serializable allows binary
    /// serialization, and DataContract with IsReference=true makes the data-contract serializer
    /// write an instance that appears twice in a graph only once, by reference.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberSubProductsInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetMemberSubProductsInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new GetMemberSubProductsInput object.
        /// </summary>
        public static GetMemberSubProductsInput CreateGetMemberSubProductsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 MembershipProductId, global::System.String LanguageCode)
        {
            // Each assignment below goes through its property setter, so validation and
            // notifications apply. On a new object, a value equal to the field default (null for
            // the strings, 0 for MembershipProductId) fails the inequality guard and leaves the
            // field untouched.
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
        /// Marks InternalKey as the entity key and declares it non-nullable in the model.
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
                // String != compares contents, so assigning an equal string raises no
                // notifications.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw on null, but only if execution gets
                    // this far: a null assigned while the field is still null fails the guard
                    // above and never reaches this check.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        #endregion

        #region Primitive Properties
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
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through unchanged, which matches the nullable mapping
                    // above.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        #endregion

        #region Primitive Properties
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 MembershipProductId
        {
            get
            {
                return _MembershipProductId;
            }
            set
            {
                // With a long, setting 0 on a fresh object changes nothing, because the field
                // already defaults to 0.
                if (_MembershipProductId != value)
                {
                    ReportPropertyChanging("MembershipProductId");
                    _MembershipProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembershipProductId");
                }
            }
        }
        private global::System.Int64 _MembershipProductId;
        #endregion

        #region Primitive Properties
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LanguageCode
        {
            get
            {
                return _LanguageCode;
            }
            set
            {
                if (_LanguageCode != value)
                {
                    ReportPropertyChanging("LanguageCode");
                    // Nullable like NavigationKey, so assigning null to clear a previously set
                    // code is accepted and raises both notifications.
                    _LanguageCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LanguageCode");
                }
            }
        }
        private global::System.String _LanguageCode;
        #endregion
    
    }
}
