/*
 * Defines an Entity Framework entity object with nine scalar values and no relationships: a string
 * key, product and currency values, master and sub customer identifiers, a rate-structures string
 * and ship-to customer identifiers. The static factory sets each value through its property
 * setter. Every setter follows one pattern: do nothing when the new value equals the stored one;
 * otherwise report the change as starting, store the value through StructuralObject.SetValidValue,
 * then report it as done. Of the string values, only InternalKey rejects null when it is set.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    
    #region Entities
    
    /// <summary>
    /// There are no comments for MtgRegCustomerProductListInput in the schema.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MtgRegCustomerProductListInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MtgRegCustomerProductListInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MtgRegCustomerProductListInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="ProductID">Initial value of ProductID.</param>
        /// <param name="CurrencyCode">Initial value of CurrencyCode.</param>
        /// <param name="MasterCustomerID">Initial value of MasterCustomerID.</param>
        /// <param name="SubCustomerID">Initial value of SubCustomerID.</param>
        /// <param name="QualifiedRateStructures">Initial value of QualifiedRateStructures.</param>
        /// <param name="ShipMasterCustomerID">Initial value of ShipMasterCustomerID.</param>
        /// <param name="ShipSubCustomerID">Initial value of ShipSubCustomerID.</param>
        public static MtgRegCustomerProductListInput CreateMtgRegCustomerProductListInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductID, global::System.String CurrencyCode, global::System.String MasterCustomerID, global::System.Int16 SubCustomerID, global::System.String QualifiedRateStructures, global::System.String ShipMasterCustomerID, global::System.Int16 ShipSubCustomerID)
        {
            // Because the setters are used, a null InternalKey throws a ConstraintException here,
            // while null strings for the other string values are accepted. The Int16
            // ShipSubCustomerID argument is wrapped into its nullable property, so a factory-built
            // object never starts with that value null.
            MtgRegCustomerProductListInput mtgRegCustomerProductListInput = new MtgRegCustomerProductListInput();
            mtgRegCustomerProductListInput.InternalKey = InternalKey;
            mtgRegCustomerProductListInput.NavigationKey = NavigationKey;
            mtgRegCustomerProductListInput.ProductID = ProductID;
            mtgRegCustomerProductListInput.CurrencyCode = CurrencyCode;
            mtgRegCustomerProductListInput.MasterCustomerID = MasterCustomerID;
            mtgRegCustomerProductListInput.SubCustomerID = SubCustomerID;
            mtgRegCustomerProductListInput.QualifiedRateStructures = QualifiedRateStructures;
            mtgRegCustomerProductListInput.ShipMasterCustomerID = ShipMasterCustomerID;
            mtgRegCustomerProductListInput.ShipSubCustomerID = ShipSubCustomerID;
            return mtgRegCustomerProductListInput;
        }

        #endregion

        
        #region Primitive Properties
        
        /// <summary>
        /// There are no comments for Property InternalKey in the schema.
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
                // Only an actual change of the key string leads to change reports; reassigning the
                // same text is silently skipped.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw for null, so the key cannot be
                    // cleared through this property.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Null until first assigned; an object built with new keeps a null key until this property
        /// is set.
        /// </summary>
        private global::System.String _InternalKey;
        
        /// <summary>
        /// There are no comments for Property NavigationKey in the schema.
        /// </summary>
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// There are no comments for Property ProductID in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                // ProductID starts at 0 on a fresh object, so assigning 0 before anything else
                // counts as equal and raises no change report.
                if (_ProductID != value)
                {
                    ReportPropertyChanging("ProductID");
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }
        private global::System.Int64 _ProductID;
        
        /// <summary>
        /// There are no comments for Property CurrencyCode in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                if (_CurrencyCode != value)
                {
                    ReportPropertyChanging("CurrencyCode");
                    // Passing true lets null through, so this setter stores a null currency code
                    // without complaint.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
        
        /// <summary>
        /// There are no comments for Property MasterCustomerID in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                if (_MasterCustomerID != value)
                {
                    ReportPropertyChanging("MasterCustomerID");
                    // Stored as a string and not parsed, so leading zeros or spaces are kept
                    // exactly as given.
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;
        
        /// <summary>
        /// There are no comments for Property SubCustomerID in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int16 SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Int16 holds only -32768 to 32767; callers holding an int must cast before
                // assigning, and the field starts at 0, so assigning 0 first raises no report.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private global::System.Int16 _SubCustomerID;
        
        /// <summary>
        /// There are no comments for Property QualifiedRateStructures in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String QualifiedRateStructures
        {
            get
            {
                return _QualifiedRateStructures;
            }
            set
            {
                if (_QualifiedRateStructures != value)
                {
                    ReportPropertyChanging("QualifiedRateStructures");
                    // The whole list of rate structures is one string, stored as given with no
                    // splitting or checking of its contents.
                    _QualifiedRateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QualifiedRateStructures");
                }
            }
        }
        private global::System.String _QualifiedRateStructures;
        
        /// <summary>
        /// There are no comments for Property ShipMasterCustomerID in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShipMasterCustomerID
        {
            get
            {
                return _ShipMasterCustomerID;
            }
            set
            {
                if (_ShipMasterCustomerID != value)
                {
                    ReportPropertyChanging("ShipMasterCustomerID");
                    // Like the other optional strings, null is accepted and stored.
                    _ShipMasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerID");
                }
            }
        }
        private global::System.String _ShipMasterCustomerID;
        
        /// <summary>
        /// There are no comments for Property ShipSubCustomerID in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> ShipSubCustomerID
        {
            get
            {
                return _ShipSubCustomerID;
            }
            set
            {
                // The lifted comparison treats a change from null to 0 as a real change, so it is
                // reported even though 0 is also the default of the non-nullable form.
                if (_ShipSubCustomerID != value)
                {
                    ReportPropertyChanging("ShipSubCustomerID");
                    _ShipSubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerID");
                }
            }
        }
        /// <summary>
        /// Starts as null on a new object, unlike SubCustomerID, which starts at 0.
        /// </summary>
        private Nullable<global::System.Int16> _ShipSubCustomerID;

        #endregion

    }

    #endregion

    
}
