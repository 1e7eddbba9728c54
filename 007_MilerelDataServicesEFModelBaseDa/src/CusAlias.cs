// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CusAlias")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CusAlias : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new CusAlias object.
        /// </summary>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="customerAliasSeq">Initial value of the CustomerAliasSeq property.</param>
        /// <param name="aliasCode">Initial value of the AliasCode property.</param>
        /// <param name="searchName">Initial value of the SearchName property.</param>
        public static CusAlias CreateCusAlias(global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.Int32 customerAliasSeq, global::System.String aliasCode, global::System.String searchName)
        {
            // Builds the alias through the public setters rather than the fields, so every value
            // passes the same equality check, validation and change reporting as any later edit.
            // On a fresh instance the strings start null and the ints start at 0. Passing 0 for
            // subCustomerId or customerAliasSeq, or null for aliasCode or searchName, therefore
            // matches the current value, and that setter does nothing.
            CusAlias cusAlias = new CusAlias();
            // MasterCustomerId is assigned first. A null here is rejected by its setter's
            // non-nullable validation, so the exception stops construction before the other four
            // values are set.
            cusAlias.MasterCustomerId = masterCustomerId;
            cusAlias.SubCustomerId = subCustomerId;
            cusAlias.CustomerAliasSeq = customerAliasSeq;
            cusAlias.AliasCode = aliasCode;
            cusAlias.SearchName = searchName;
            return cusAlias;
        }

        #endregion
        #region Simple Properties
        
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // Assigning the value already held ends here, with no hook calls and no change
                // report. String != compares contents, so an equal string in a separate instance
                // is also treated as unchanged.
                if (_MasterCustomerId != value)
                {
                    // The order matters. The Changing hook sees the new value while the field
                    // still holds the old one. The change is reported before and after the write,
                    // and the Changed hook runs last, when the getter already returns the new
                    // value. If no other part of this partial class implements the two hooks,
                    // their calls do nothing.
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // The false argument marks this key column as non-nullable, so a null id
                    // throws here. By then the changing report has already been made, and the
                    // field keeps its old value.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The Int32 overload takes no nullability flag because an int cannot be null.
                    // Together with MasterCustomerId and CustomerAliasSeq, this value forms the
                    // three-part entity key.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 CustomerAliasSeq
        {
            get
            {
                return _CustomerAliasSeq;
            }
            set
            {
                if (_CustomerAliasSeq != value)
                {
                    OnCustomerAliasSeqChanging(value);
                    ReportPropertyChanging("CustomerAliasSeq");
                    _CustomerAliasSeq = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerAliasSeq");
                    OnCustomerAliasSeqChanged();
                }
            }
        }
        private global::System.Int32 _CustomerAliasSeq;
        partial void OnCustomerAliasSeqChanging(global::System.Int32 value);
        partial void OnCustomerAliasSeqChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AliasCode
        {
            get
            {
                return _AliasCode;
            }
            set
            {
                if (_AliasCode != value)
                {
                    OnAliasCodeChanging(value);
                    ReportPropertyChanging("AliasCode");
                    // The true argument lets AliasCode hold null, which matches IsNullable=true on
                    // its attribute, so clearing the alias code is allowed.
                    _AliasCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AliasCode");
                    OnAliasCodeChanged();
                }
            }
        }
        private global::System.String _AliasCode;
        partial void OnAliasCodeChanging(global::System.String value);
        partial void OnAliasCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SearchName
        {
            get
            {
                return _SearchName;
            }
            set
            {
                if (_SearchName != value)
                {
                    OnSearchNameChanging(value);
                    ReportPropertyChanging("SearchName");
                    // SearchName follows the same nullable rule as AliasCode: null is accepted and
                    // stored as it is.
                    _SearchName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchName");
                    OnSearchNameChanged();
                }
            }
        }
        private global::System.String _SearchName;
        partial void OnSearchNameChanging(global::System.String value);
        partial void OnSearchNameChanged();

        #endregion

    
    }
}
