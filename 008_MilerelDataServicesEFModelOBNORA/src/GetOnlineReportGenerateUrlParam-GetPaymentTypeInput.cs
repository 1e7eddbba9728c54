/*
 * Defines four Entity Framework entity classes for the OBNORA data model: one child row of a
 * URL-generation request, one page-content request, one payment-amount result and one payment-type
 * request. Each class derives from BusinessEntity and keeps its data in private fields behind
 * properties whose setters compare, validate and then report the change. Those reports go through
 * the inherited ReportPropertyChanging and ReportPropertyChanged calls, so the context that tracks
 * an instance sees every real edit. Each class has a static factory that builds an instance by
 * running every property setter in turn. Only GetOnlineReportGenerateUrlParam links to another
 * entity, and it does so through the relationship manager rather than through a stored field.
 */
using Milerel.DataServices.Common.Interfaces;
using System;
using System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetOnlineReportGenerateUrlParam")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetOnlineReportGenerateUrlParam : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetOnlineReportGenerateUrlParam object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ParamKey">Initial value of the ParamKey property.</param>
        /// <param name="ParamValue">Initial value of the ParamValue property.</param>
        public static GetOnlineReportGenerateUrlParam CreateGetOnlineReportGenerateUrlParam(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ParamKey, global::System.String ParamValue)
        {
            // The factory uses the parameterless constructor and then assigns each property
            // through its public setter, so the same comparison, validation and change reports
            // apply as for any later edit. Every backing field starts as null, so a null argument
            // matches the field and its setter does nothing.
            GetOnlineReportGenerateUrlParam getOnlineReportGenerateUrlParam = new GetOnlineReportGenerateUrlParam();
            // InternalKey is the entity key of this type, and the factory writes it before the
            // other properties. On a fresh instance, a null InternalKey leaves the field null
            // without any check, because the setter's inequality test is false for null against
            // null.
            getOnlineReportGenerateUrlParam.InternalKey = InternalKey;
            // NavigationKey accepts null. For example, passing null here leaves the field at its
            // initial null and raises no change reports.
            getOnlineReportGenerateUrlParam.NavigationKey = NavigationKey;
            getOnlineReportGenerateUrlParam.ParamKey = ParamKey;
            getOnlineReportGenerateUrlParam.ParamValue = ParamValue;
            // The instance is returned detached. It is not added to any context here, so it is
            // tracked only after the caller attaches or adds it.
            return getOnlineReportGenerateUrlParam;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                // The getter returns the backing field as it is. The value is null until a setter
                // or a serializer writes it.
                return _InternalKey;
            }
            set
            {
                // String inequality here is an ordinal value comparison. Assigning an equal
                // string, such as "A1" over "A1", skips the block entirely, so no change reports
                // are raised and the property is not marked modified.
                if (_InternalKey != value)
                {
                    // The changing report is sent while the old value is still in the field, so
                    // change tracking can capture the value before the edit. If the write ran
                    // first, the tracker would only see the new value.
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes StructuralObject.SetValidValue throw instead of
                    // storing null. This check runs only when the new value differs from the
                    // stored one, so a null that is assigned over an existing key throws, while a
                    // null assigned over a null field never reaches it.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // The changed report is sent only after the field holds the new value, so
                    // listeners that read the property back see the updated key.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// This field backs the entity key. It is declared private so every change goes through the
        /// setter and its reports.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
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
                // Same-value assignments stop here. Setting NavigationKey to its current value
                // therefore leaves the entity's modified state untouched.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets SetValidValue return null unchanged, so clearing
                    // NavigationKey is allowed.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ParamKey
        {
            get
            {
                // The getter returns the backing field directly.
                return _ParamKey;
            }
            set
            {
                if (_ParamKey != value)
                {
                    ReportPropertyChanging("ParamKey");
                    // ParamKey is stored through SetValidValue with true, so a null key name is
                    // accepted and stored.
                    _ParamKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParamKey");
                }
            }
        }
        private global::System.String _ParamKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ParamValue
        {
            get
            {
                return _ParamValue;
            }
            set
            {
                if (_ParamValue != value)
                {
                    ReportPropertyChanging("ParamValue");
                    // ParamValue is stored the same way as ParamKey, so it can be null
                    // independently of the key. For example, ParamKey "id" may pair with a null
                    // ParamValue.
                    _ParamValue = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParamValue");
                }
            }
        }
        private global::System.String _ParamValue;
    
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetOnlineReportGenerateUrlInputParamsToGetOnlineReportGenerateUrlParam", "GetOnlineReportGenerateUrlInput")]
        public GetOnlineReportGenerateUrlInput Params
        {
            get
            {
                // The getter looks up the reference end of the named relationship for the role
                // GetOnlineReportGenerateUrlInput, then returns its Value. Value is null when no
                // parent entity is currently related to this instance.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetOnlineReportGenerateUrlInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetOnlineReportGenerateUrlInputParamsToGetOnlineReportGenerateUrlParam", "GetOnlineReportGenerateUrlInput").Value;
            }
            // Assigning an entity through Value relates this row to that parent in the
            // relationship manager. Assigning null clears the relationship instead of storing
            // anything on this object.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetOnlineReportGenerateUrlInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetOnlineReportGenerateUrlInputParamsToGetOnlineReportGenerateUrlParam", "GetOnlineReportGenerateUrlInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetOnlineReportGenerateUrlInput> ParamsReference
        {
            get
            {
                // The getter returns the EntityReference itself rather than the entity. Callers
                // can use it to load the parent or read its key without going through Params.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetOnlineReportGenerateUrlInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetOnlineReportGenerateUrlInputParamsToGetOnlineReportGenerateUrlParam", "GetOnlineReportGenerateUrlInput");
            }
            set
            {
                // A null assignment is ignored. A non-null reference is handed to
                // InitializeRelatedReference, which lets a deserialized reference, restored
                // through its DataMember, be attached to this entity's relationship manager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetOnlineReportGenerateUrlInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetOnlineReportGenerateUrlInputParamsToGetOnlineReportGenerateUrlParam", "GetOnlineReportGenerateUrlInput", value);
                }
            }
        }

        #endregion
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetPageContentSuggestedInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetPageContentSuggestedInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetPageContentSuggestedInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="TopCount">Initial value of the TopCount property.</param>
        /// <param name="PageTags">Initial value of the PageTags property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="RateStructures">Initial value of the RateStructures property.</param>
        public static GetPageContentSuggestedInput CreateGetPageContentSuggestedInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerID, global::System.Int16 SubCustomerID, global::System.Int32 TopCount, global::System.String PageTags, global::System.String CurrencyCode, global::System.String RateStructures)
        {
            // The factory builds a page-content request from eight values, assigning each one
            // through its setter in parameter order.
            GetPageContentSuggestedInput getPageContentSuggestedInput = new GetPageContentSuggestedInput();
            getPageContentSuggestedInput.InternalKey = InternalKey;
            getPageContentSuggestedInput.NavigationKey = NavigationKey;
            getPageContentSuggestedInput.MasterCustomerID = MasterCustomerID;
            // SubCustomerID is passed as a plain Int16 but stored as Nullable<Int16>. For example,
            // 3 becomes a value with HasValue true, so an object from this factory never has a
            // null SubCustomerID.
            getPageContentSuggestedInput.SubCustomerID = SubCustomerID;
            // TopCount works the same way. For example, 0 is stored as a real value of 0, not as
            // null.
            getPageContentSuggestedInput.TopCount = TopCount;
            // PageTags is passed through a setter that accepts null, so a null argument leaves the
            // field null.
            getPageContentSuggestedInput.PageTags = PageTags;
            getPageContentSuggestedInput.CurrencyCode = CurrencyCode;
            getPageContentSuggestedInput.RateStructures = RateStructures;
            return getPageContentSuggestedInput;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                // The getter returns the backing field as it is.
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false argument rejects null whenever the key actually changes. A fresh
                    // instance given a null key keeps null, because the comparison short-circuits
                    // before this call.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // MasterCustomerID is a string, even though SubCustomerID is numeric, and null
                    // is accepted.
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // The lifted != operator on Nullable<Int16> treats null as distinct from any
                // value. For example, null against 3 is true and the block runs, null against null
                // is false, and 3 against 3 is false.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    // The one-argument SetValidValue overload for nullable values stores null
                    // without complaint, so SubCustomerID can be cleared after creation.
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private Nullable<global::System.Int16> _SubCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> TopCount
        {
            get
            {
                return _TopCount;
            }
            set
            {
                // TopCount uses the same nullable comparison. Changing 10 to 10 raises nothing,
                // and changing 10 to null raises both reports.
                if (_TopCount != value)
                {
                    ReportPropertyChanging("TopCount");
                    _TopCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TopCount");
                }
            }
        }
        private Nullable<global::System.Int32> _TopCount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String PageTags
        {
            get
            {
                return _PageTags;
            }
            set
            {
                if (_PageTags != value)
                {
                    ReportPropertyChanging("PageTags");
                    // PageTags is written with true, so the setter stores null when it is given
                    // null.
                    _PageTags = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PageTags");
                }
            }
        }
        private global::System.String _PageTags;
    
        /// <summary>
        /// No Metadata Documentation available.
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
                    // CurrencyCode is stored the same way, and null is accepted here.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String RateStructures
        {
            get
            {
                return _RateStructures;
            }
            set
            {
                if (_RateStructures != value)
                {
                    ReportPropertyChanging("RateStructures");
                    // RateStructures is the last property, and it follows the same compare,
                    // report, store and report order as the others.
                    _RateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructures");
                }
            }
        }
        /// <summary>
        /// This backing field starts null, like the others, until the factory or a serializer sets
        /// it.
        /// </summary>
        private global::System.String _RateStructures;

        #endregion
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetPaymentAmountOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetPaymentAmountOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetPaymentAmountOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="PaymentAmount">Initial value of the PaymentAmount property.</param>
        /// <param name="Success">Initial value of the Success property.</param>
        /// <param name="ErrorMessage">Initial value of the ErrorMessage property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetPaymentAmountOutput CreateGetPaymentAmountOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Decimal PaymentAmount, global::System.Boolean Success, global::System.String ErrorMessage, global::System.String CurrencyCode, global::System.Boolean operationResult)
        {
            // The factory builds a payment-amount result from seven values. The Decimal and
            // Boolean parameters are not nullable, so those three properties always come out with
            // values.
            GetPaymentAmountOutput getPaymentAmountOutput = new GetPaymentAmountOutput();
            getPaymentAmountOutput.InternalKey = InternalKey;
            getPaymentAmountOutput.NavigationKey = NavigationKey;
            // PaymentAmount is stored as Nullable<Decimal>. For example, 12.50m is kept with
            // HasValue true and the value 12.50.
            getPaymentAmountOutput.PaymentAmount = PaymentAmount;
            // Success and operationResult are two separate flags. The factory sets both, and
            // nothing in this class ties one to the other.
            getPaymentAmountOutput.Success = Success;
            // ErrorMessage may be null, because its setter passes true to SetValidValue.
            getPaymentAmountOutput.ErrorMessage = ErrorMessage;
            getPaymentAmountOutput.CurrencyCode = CurrencyCode;
            getPaymentAmountOutput.operationResult = operationResult;
            return getPaymentAmountOutput;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Rejection of a null key happens only on a real change, as in the other
                    // classes.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> PaymentAmount
        {
            get
            {
                return _PaymentAmount;
            }
            set
            {
                // Decimal equality ignores trailing zeros, so 12.5m against 12.50m is false here.
                // In that case the field keeps its earlier scale and no change is reported. A
                // change from null to 0 counts as unequal and is reported.
                if (_PaymentAmount != value)
                {
                    ReportPropertyChanging("PaymentAmount");
                    // The nullable overload returns the decimal unchanged and performs no range or
                    // null check.
                    _PaymentAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PaymentAmount");
                }
            }
        }
        private Nullable<global::System.Decimal> _PaymentAmount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> Success
        {
            get
            {
                return _Success;
            }
            set
            {
                // Nullable<Boolean> has three states. Moving from null to false counts as a change
                // and raises both reports.
                if (_Success != value)
                {
                    ReportPropertyChanging("Success");
                    // The flag is stored as it is, including null, which is distinct from false.
                    _Success = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Success");
                }
            }
        }
        private Nullable<global::System.Boolean> _Success;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ErrorMessage
        {
            get
            {
                return _ErrorMessage;
            }
            set
            {
                if (_ErrorMessage != value)
                {
                    ReportPropertyChanging("ErrorMessage");
                    // ErrorMessage is not checked against Success or operationResult, so any
                    // combination can be stored.
                    _ErrorMessage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ErrorMessage");
                }
            }
        }
        private global::System.String _ErrorMessage;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // CurrencyCode on this output is nullable, and it is stored as given.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // operationResult follows the same three-state comparison as Success.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // Storing null here is allowed by the nullable overload of SetValidValue.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;

        #endregion
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetPaymentTypeInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetPaymentTypeInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetPaymentTypeInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderSessionStateKey">Initial value of the OrderSessionStateKey property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="BillMeLaterEnabled">Initial value of the BillMeLaterEnabled property.</param>
        /// <param name="GuestCheckout">Initial value of the GuestCheckout property.</param>
        public static GetPaymentTypeInput CreateGetPaymentTypeInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderSessionStateKey, global::System.String CurrencyCode, global::System.Boolean BillMeLaterEnabled, global::System.Boolean GuestCheckout)
        {
            // The factory builds a payment-type request from six values, assigning each one
            // through its setter.
            GetPaymentTypeInput getPaymentTypeInput = new GetPaymentTypeInput();
            getPaymentTypeInput.InternalKey = InternalKey;
            getPaymentTypeInput.NavigationKey = NavigationKey;
            // OrderSessionStateKey is written through a setter that passes true to SetValidValue,
            // so a null argument is accepted.
            getPaymentTypeInput.OrderSessionStateKey = OrderSessionStateKey;
            getPaymentTypeInput.CurrencyCode = CurrencyCode;
            // BillMeLaterEnabled is passed as a plain Boolean. Passing false therefore yields a
            // stored false with HasValue true, not null.
            getPaymentTypeInput.BillMeLaterEnabled = BillMeLaterEnabled;
            // GuestCheckout is converted the same way, so both flags always have a value on a
            // factory-built instance.
            getPaymentTypeInput.GuestCheckout = GuestCheckout;
            return getPaymentTypeInput;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Assigning null over an existing key throws here. Assigning the same key
                    // again does nothing.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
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
                    // NavigationKey may be cleared with null on this type as well.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String OrderSessionStateKey
        {
            get
            {
                return _OrderSessionStateKey;
            }
            set
            {
                if (_OrderSessionStateKey != value)
                {
                    ReportPropertyChanging("OrderSessionStateKey");
                    // OrderSessionStateKey is stored through SetValidValue with true, so null is
                    // stored when given.
                    _OrderSessionStateKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderSessionStateKey");
                }
            }
        }
        private global::System.String _OrderSessionStateKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // CurrencyCode on this request is nullable and is stored unchanged.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> BillMeLaterEnabled
        {
            get
            {
                return _BillMeLaterEnabled;
            }
            set
            {
                // Because null and false are unequal for Nullable<Boolean>, the first assignment
                // of false to a fresh instance still raises both change reports.
                if (_BillMeLaterEnabled != value)
                {
                    ReportPropertyChanging("BillMeLaterEnabled");
                    // The flag is stored without validation. A null value is kept as null rather
                    // than being treated as false.
                    _BillMeLaterEnabled = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillMeLaterEnabled");
                }
            }
        }
        private Nullable<global::System.Boolean> _BillMeLaterEnabled;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> GuestCheckout
        {
            get
            {
                return _GuestCheckout;
            }
            set
            {
                // GuestCheckout is compared the same way, so toggling it from true to false, or
                // from either value to null, is reported as a change.
                if (_GuestCheckout != value)
                {
                    ReportPropertyChanging("GuestCheckout");
                    _GuestCheckout = StructuralObject.SetValidValue(value);
                    // The changed report comes last, after the new flag is in the field, in the
                    // same order as every other setter here.
                    ReportPropertyChanged("GuestCheckout");
                }
            }
        }
        /// <summary>
        /// This backing field starts as null until the factory or a serializer assigns it.
        /// </summary>
        private Nullable<global::System.Boolean> _GuestCheckout;

        #endregion
    }

    #endregion
}
