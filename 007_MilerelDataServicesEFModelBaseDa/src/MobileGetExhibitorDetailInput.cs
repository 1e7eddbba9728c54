/*
 * Holds the request values for an exhibitor-detail lookup as an Entity Framework entity type that
 * DataContractSerializer can carry, where IsReference=true writes a shared instance once and
 * allows cycles, and that is marked [Serializable] for runtime serialization. The static factory
 * builds an instance by assigning each argument through the public setters, so construction
 * follows the same path as any later change. Every setter compares the incoming value with its
 * backing field and acts only when they differ: it raises the inherited changing notice, stores
 * the value through StructuralObject.SetValidValue, then raises the changed notice. InternalKey is
 * the entity key and the one member declared non-nullable.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using Milerel.DataServices.Common;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetExhibitorDetailInput")]
    public partial class MobileGetExhibitorDetailInput : BusinessEntity
    {
        /// <summary>
        /// Create a new MobileGetExhibitorDetailInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of InternalKey.</param>
        /// <param name="navigationKey">Initial value of NavigationKey.</param>
        /// <param name="xbtID">Initial value of XbtID.</param>
        /// <param name="xbtParentProduct">Initial value of XbtParentProduct.</param>
        /// <param name="xbtProductCode">Initial value of XbtProductCode.</param>
        /// <param name="masterCustomerId">Initial value of MasterCustomerId.</param>
        /// <param name="subCustomerId">Initial value of SubCustomerId.</param>
        /// <param name="boothNos">Initial value of BoothNos.</param>
        public static MobileGetExhibitorDetailInput CreateMobileGetExhibitorDetailInput(global::System.String internalKey, global::System.String navigationKey, global::System.Int64 xbtID, global::System.String xbtParentProduct, global::System.String xbtProductCode, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.String boothNos)
        {
            // A new instance has every backing field at its default of null, so each assignment
            // below differs from it and raises a notice pair. A null internalKey is the one
            // argument that matches its field, so its setter body is skipped and the non-null
            // check on that property does not run during construction.
            MobileGetExhibitorDetailInput mobileGetExhibitorDetailInput = new MobileGetExhibitorDetailInput();
            mobileGetExhibitorDetailInput.InternalKey = internalKey;
            mobileGetExhibitorDetailInput.NavigationKey = navigationKey;
            // The Int64 argument converts implicitly to the Nullable<Int64> property, so an object
            // made here always has a value in XbtID: passing 0 gives HasValue true and Value 0,
            // not null. SubCustomerId gets the same treatment from its Int32 argument.
            mobileGetExhibitorDetailInput.XbtID = xbtID;
            mobileGetExhibitorDetailInput.XbtParentProduct = xbtParentProduct;
            mobileGetExhibitorDetailInput.XbtProductCode = xbtProductCode;
            mobileGetExhibitorDetailInput.MasterCustomerId = masterCustomerId;
            mobileGetExhibitorDetailInput.SubCustomerId = subCustomerId;
            mobileGetExhibitorDetailInput.BoothNos = boothNos;
            return mobileGetExhibitorDetailInput;
        }

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                // For strings, != compares contents, so assigning an equal string that is a
                // different instance counts as no change: no notices are raised and the existing
                // instance is kept.
                if (this._InternalKey != value)
                {
                    // The changing notice is raised while the field still holds the old value and
                    // the changed notice only after the store, so listeners see the before and
                    // after states in that order. Each literal must equal the property name, so
                    // renaming the property means changing both strings in this block together.
                    this.ReportPropertyChanging("InternalKey");
                    // false tells SetValidValue that null is not allowed, matching
                    // IsNullable=false on the attribute. A differing null makes it throw
                    // ConstraintException: the changing notice has already gone out, but the field
                    // keeps its old value and the changed notice is not raised.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // true lets null through, so NavigationKey may be cleared; this mirrors
                    // IsNullable=true on its attribute, as with every other string property here
                    // that passes true.
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> XbtID
        {
            get
            {
                return _XbtID;
            }
            set
            {
                // The comparison is lifted over Nullable<Int64>: null against null is equal and
                // skips the block, null against 0 is a change, and assigning 42 when the field
                // already holds 42 raises nothing.
                if (_XbtID != value)
                {
                    this.ReportPropertyChanging("XbtID");
                    // The value-type overload takes no nullability flag, so any Int64 or null is
                    // accepted and stored as given.
                    this._XbtID = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("XbtID");
                }
            }
        }
        private Nullable<global::System.Int64> _XbtID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String XbtParentProduct
        {
            get
            {
                return this._XbtParentProduct;
            }
            set
            {
                if (this._XbtParentProduct != value)
                {
                    this.ReportPropertyChanging("XbtParentProduct");
                    this._XbtParentProduct = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("XbtParentProduct");
                }
            }
        }
        private global::System.String _XbtParentProduct;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String XbtProductCode
        {
            get
            {
                return this._XbtProductCode;
            }
            set
            {
                if (this._XbtProductCode != value)
                {
                    this.ReportPropertyChanging("XbtProductCode");
                    this._XbtProductCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("XbtProductCode");
                }
            }
        }
        private global::System.String _XbtProductCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String MasterCustomerId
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
                    this._MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Same lifted comparison as XbtID, over Int32: going from null to a number or back
                // raises the notice pair, while reassigning the current number does not.
                if (_SubCustomerId != value)
                {
                    this.ReportPropertyChanging("SubCustomerId");
                    this._SubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String BoothNos
        {
            get
            {
                return this._BoothNos;
            }
            set
            {
                if (this._BoothNos != value)
                {
                    this.ReportPropertyChanging("BoothNos");
                    // Passing true accepts null, so BoothNos can be cleared after the factory has
                    // filled it.
                    this._BoothNos = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("BoothNos");
                }
            }
        }
        private global::System.String _BoothNos;

        #endregion

    }
}
