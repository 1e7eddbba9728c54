/*
 * Gathers eight scalar inputs into an Entity Framework entity: a required string key, an optional
 * NavigationKey, an int ReceiptNumber, FromOrderNumber and ToOrderNumber strings, their nullable
 * int line numbers and an AddedOrModifiedBy string. CreateTransferReceiptInput assigns all eight
 * in parameter order, each through its setter. The setter's null check and change notifications
 * therefore apply at construction as well as afterwards. Every setter skips work when the value is
 * unchanged; otherwise it writes the field between ReportPropertyChanging and
 * ReportPropertyChanged. The line numbers are nullable on the entity, yet the factory always
 * supplies a value.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;


namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="TransferReceiptInput")]
    public class TransferReceiptInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new TransferReceiptInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ReceiptNumber">Initial value of the ReceiptNumber property.</param>
        /// <param name="FromOrderNumber">Initial value of the FromOrderNumber property.</param>
        /// <param name="FromOrderLineNumber">Initial value of the FromOrderLineNumber property.</param>
        /// <param name="ToOrderNumber">Initial value of the ToOrderNumber property.</param>
        /// <param name="ToOrderLineNumber">Initial value of the ToOrderLineNumber property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static TransferReceiptInput CreateTransferReceiptInput(System.String InternalKey, System.String NavigationKey, System.Int32 ReceiptNumber, System.String FromOrderNumber, System.Int32 FromOrderLineNumber, System.String ToOrderNumber, System.Int32 ToOrderLineNumber, System.String AddedOrModifiedBy)
        {
            // InternalKey is assigned first and rejects null, so a null key fails before any other
            // property is written.
            TransferReceiptInput transferReceiptInput = new TransferReceiptInput();
            transferReceiptInput.InternalKey = InternalKey;
            transferReceiptInput.NavigationKey = NavigationKey;
            transferReceiptInput.ReceiptNumber = ReceiptNumber;
            transferReceiptInput.FromOrderNumber = FromOrderNumber;
            // The factory's Int32 parameter widens implicitly to Int32?, so line numbers set here
            // are never null. Making one null takes a later assignment to the property.
            transferReceiptInput.FromOrderLineNumber = FromOrderLineNumber;
            transferReceiptInput.ToOrderNumber = ToOrderNumber;
            transferReceiptInput.ToOrderLineNumber = ToOrderLineNumber;
            // The string is passed through as given, including null or an empty string.
            transferReceiptInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return transferReceiptInput;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // An equal key string skips both notifications, so re-applying the same key
                // reports no change to the tracker.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue throw a ConstraintException on null,
                    // so the key can never be stored as null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Holds the entity key; null until the factory or setter assigns it.
        /// </summary>
        private System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.String NavigationKey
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
                    // True here allows null, so the navigation string can be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public System.Int32 ReceiptNumber
        {
            get
            {
                return _ReceiptNumber;
            }
            set
            {
                // ReceiptNumber is a non-nullable int, so its default 0 looks the same as an
                // assigned 0. Assigning 0 to a new object raises no notifications.
                if (_ReceiptNumber != value)
                {
                    ReportPropertyChanging("ReceiptNumber");
                    // The int overload of SetValidValue has no null rule to apply and returns the
                    // value unchanged.
                    _ReceiptNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReceiptNumber");
                }
            }
        }
        private int _ReceiptNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public System.String FromOrderNumber
        {
            get
            {
                return _FromOrderNumber;
            }
            set
            {
                // The comparison is ordinal: "A1" and "a1" differ, so a change in letter case
                // alone is stored and reported.
                if (_FromOrderNumber != value)
                {
                    ReportPropertyChanging("FromOrderNumber");
                    _FromOrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FromOrderNumber");
                }
            }
        }
        private string _FromOrderNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.Int32? FromOrderLineNumber
        {
            get
            {
                return _FromOrderLineNumber;
            }
            set
            {
                // For int? the comparison is lifted: 5 against null is a change, so clearing a
                // line number is reported, while 5 against 5 is not.
                if (_FromOrderLineNumber != value)
                {
                    ReportPropertyChanging("FromOrderLineNumber");
                    // The nullable overload passes null through as it is.
                    _FromOrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FromOrderLineNumber");
                }
            }
        }
        /// <summary>
        /// Null means no source line number has been set; the factory always replaces it with a
        /// value.
        /// </summary>
        private Nullable<int> _FromOrderLineNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public System.String ToOrderNumber
        {
            get
            {
                return _ToOrderNumber;
            }
            set
            {
                if (_ToOrderNumber != value)
                {
                    ReportPropertyChanging("ToOrderNumber");
                    _ToOrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ToOrderNumber");
                }
            }
        }
        private string _ToOrderNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.Int32? ToOrderLineNumber
        {
            get
            {
                return _ToOrderLineNumber;
            }
            set
            {
                // This line number is tracked on its own: changing it leaves FromOrderLineNumber
                // alone and reports only the name ToOrderLineNumber.
                if (_ToOrderLineNumber != value)
                {
                    ReportPropertyChanging("ToOrderLineNumber");
                    _ToOrderLineNumber = StructuralObject.SetValidValue(value);
                    // The name passed here must match the mapped property name exactly, because
                    // the tracker looks the member up by that string.
                    ReportPropertyChanged("ToOrderLineNumber");
                }
            }
        }
        private Nullable<int> _ToOrderLineNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                // Null and the empty string are different values here: going from null to ""
                // raises both notifications and stores "".
                if (_AddedOrModifiedBy != value)
                {
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }
        private string _AddedOrModifiedBy;
    
        #endregion 
    
        #region Navigation Properties

        #endregion
	
	}
}
