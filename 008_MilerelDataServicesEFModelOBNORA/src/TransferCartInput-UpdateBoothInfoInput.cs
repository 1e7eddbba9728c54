/*
 * Defines six serializable entity types, named in input and output pairs, each derived from
 * BusinessEntity and keyed by a string InternalKey. Each static Create method passes its arguments
 * through the public setters, so values from the factory and values assigned later get the same
 * validation and change reporting. Every scalar setter skips values equal to the current one,
 * reports the change before and after writing the backing field, and passes the value through
 * StructuralObject.SetValidValue. TributeCardInput and UpdateBoothInfoInput also expose child
 * collections that have no field of their own. The relationship manager holds them, and they are
 * found by relationship and role name strings.
 */
using System;
using System.Data.EntityClient;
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
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="TransferCartInput")]
    public class TransferCartInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new TransferCartInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="GUID">Initial value of the GUID property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        public static TransferCartInput CreateTransferCartInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String GUID, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId)
        {
            // Each argument goes through its property, not its field. A null InternalKey therefore
            // makes SetValidValue throw ConstraintException during construction, and no partly
            // built object is returned. A null NavigationKey is accepted.
            TransferCartInput transferCartInput = new TransferCartInput();
            // The key field starts null on a new instance, so any non-null key differs from it and
            // one change is reported for InternalKey.
            transferCartInput.InternalKey = InternalKey;
            transferCartInput.NavigationKey = NavigationKey;
            transferCartInput.GUID = GUID;
            transferCartInput.MasterCustomerId = MasterCustomerId;
            // The new object's SubCustomerId field already holds 0. Passing 0 fails the inequality
            // check, so no change is reported and the field keeps its default. Passing 42 reports
            // one change from 0 to 42.
            transferCartInput.SubCustomerId = SubCustomerId;
            return transferCartInput;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            // Returns the stored key with no lookup. It reads null on an instance built with new
            // and never assigned, because only the setter writes the field.
            get
            {
                return _InternalKey;
            }
            // The order inside the setter matters. The change is reported before the field is
            // written and again after it. At the first report the base type can still see the old
            // value, and at the second the new value is in place.
            set
            {
                // String inequality compares contents, so assigning "A1" over "A1" makes no
                // reports and leaves the entity unchanged. Null over null is skipped the same way.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue reject null with a
                    // ConstraintException. The entity key, marked by EntityKeyProperty=true,
                    // cannot be cleared to null through this setter, and the field keeps its
                    // previous value when the exception is thrown.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field of the entity key. It is written only by the InternalKey setter, which is
        /// why the null check in that setter covers every write.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Backing field for NavigationKey, declared ahead of its property. It starts null and
        /// stays null unless a caller or the factory assigns a different value.
        /// </summary>
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    // The true argument lets SetValidValue pass null through, so NavigationKey can
                    // be cleared after being set. Clearing "X" to null still reports a change
                    // because the two values differ.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _GUID;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMember()]
        public global::System.String GUID
        {
            get
            {
                return _GUID;
            }
            set
            {
                // The value is a plain string, so the check compares characters exactly. Replacing
                // "abc" with "ABC" counts as a change and is reported, even though the two differ
                // only in case.
                if (_GUID != value)
                {
                    ReportPropertyChanging("GUID");
                    _GUID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("GUID");
                }
            }
        }
        private global::System.String _MasterCustomerId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMember()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        /// <summary>
        /// SubCustomerId is an Int32, so this field starts at 0. That default is what the factory's
        /// inequality check compares against.
        /// </summary>
        private global::System.Int32 _SubCustomerId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMember()]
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
                    ReportPropertyChanging("SubCustomerId");
                    // The value-type overload of SetValidValue returns the integer unchanged.
                    // Negative numbers and Int32.MaxValue are stored as given, and no range is
                    // enforced here.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }

        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="TransferCartOutput")]
    public class TransferCartOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new TransferCartOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Success">Initial value of the Success property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static TransferCartOutput CreateTransferCartOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Success, global::System.Boolean operationResult)
        {
            // Success and operationResult arrive as plain bool arguments. A freshly created output
            // therefore always has both set to true or false, never null, even though the
            // operationResult property itself allows null.
            TransferCartOutput transferCartOutput = new TransferCartOutput();
            transferCartOutput.InternalKey = InternalKey;
            transferCartOutput.NavigationKey = NavigationKey;
            // Success starts false on the new object. CreateTransferCartOutput(key, nav, false,
            // true) therefore reports no change for Success but does report operationResult moving
            // from null to true.
            transferCartOutput.Success = Success;
            // The bool argument converts implicitly to Nullable<bool>. The field starts null, so
            // even false differs from it and the change is reported.
            transferCartOutput.operationResult = operationResult;
            return transferCartOutput;
        }

        #endregion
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
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        /// <summary>
        /// Backing flag for Success. Its default false looks the same as an explicit false, so
        /// callers cannot tell whether Success was ever assigned.
        /// </summary>
        private global::System.Boolean _Success;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMember()]
        public global::System.Boolean Success
        {
            get
            {
                return _Success;
            }
            set
            {
                if (_Success != value)
                {
                    ReportPropertyChanging("Success");
                    _Success = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Success");
                }
            }
        }
        /// <summary>
        /// Nullable backing field, so operationResult has three states: null, true and false. A
        /// bare new instance reads null, while a factory-built one always holds true or false.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The lifted inequality treats null and false as different and null and null as
                // equal. Moving from null to false reports a change, while assigning null to a
                // field that is already null does nothing.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // The Nullable overload of SetValidValue returns its value unchanged, null
                    // included, which matches the IsNullable=true attribute on this property.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }

        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="TransferReceiptInput")]
    public class TransferReceiptInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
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
        public static TransferReceiptInput CreateTransferReceiptInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 ReceiptNumber, global::System.String FromOrderNumber, global::System.Int32 FromOrderLineNumber, global::System.String ToOrderNumber, global::System.Int32 ToOrderLineNumber, global::System.String AddedOrModifiedBy)
        {
            // The two line numbers are taken as plain Int32 and stored as Nullable<int>, so after
            // the factory both hold a number. Null can only be set later through the properties.
            TransferReceiptInput transferReceiptInput = new TransferReceiptInput();
            transferReceiptInput.InternalKey = InternalKey;
            transferReceiptInput.NavigationKey = NavigationKey;
            // ReceiptNumber starts at 0. A receipt number of 0 passes without a reported change
            // and leaves the field at its default, while any other value reports one change.
            transferReceiptInput.ReceiptNumber = ReceiptNumber;
            transferReceiptInput.FromOrderNumber = FromOrderNumber;
            transferReceiptInput.FromOrderLineNumber = FromOrderLineNumber;
            transferReceiptInput.ToOrderNumber = ToOrderNumber;
            transferReceiptInput.ToOrderLineNumber = ToOrderLineNumber;
            // The AddedOrModifiedBy setter accepts null, so a null argument is stored without
            // error. The field already starts null, so no change is reported for it in that case.
            transferReceiptInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return transferReceiptInput;
        }

        #endregion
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
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        private global::System.Int32 _ReceiptNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMember()]
        public global::System.Int32 ReceiptNumber
        {
            get
            {
                return _ReceiptNumber;
            }
            set
            {
                // Int32 inequality compares values directly. Setting 7 over 7 is skipped, and
                // setting 8 over 7 reports a change before and after the write.
                if (_ReceiptNumber != value)
                {
                    ReportPropertyChanging("ReceiptNumber");
                    _ReceiptNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReceiptNumber");
                }
            }
        }
        private global::System.String _FromOrderNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMember()]
        public global::System.String FromOrderNumber
        {
            get
            {
                return _FromOrderNumber;
            }
            set
            {
                if (_FromOrderNumber != value)
                {
                    ReportPropertyChanging("FromOrderNumber");
                    _FromOrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FromOrderNumber");
                }
            }
        }
        /// <summary>
        /// Nullable backing field, so an instance can carry a source order number with no source
        /// line number.
        /// </summary>
        private Nullable<global::System.Int32> _FromOrderLineNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> FromOrderLineNumber
        {
            get
            {
                return _FromOrderLineNumber;
            }
            set
            {
                // With a nullable field, assigning 5 over null reports a change, and so does
                // assigning null over 5. Only identical values, including null over null, are
                // skipped.
                if (_FromOrderLineNumber != value)
                {
                    ReportPropertyChanging("FromOrderLineNumber");
                    _FromOrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FromOrderLineNumber");
                }
            }
        }
        private global::System.String _ToOrderNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMember()]
        public global::System.String ToOrderNumber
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
        /// <summary>
        /// Backing field for the target line number. It has the same three states as the source
        /// line field: null on a bare instance, a number after the factory or an assignment.
        /// </summary>
        private Nullable<global::System.Int32> _ToOrderLineNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> ToOrderLineNumber
        {
            get
            {
                return _ToOrderLineNumber;
            }
            set
            {
                if (_ToOrderLineNumber != value)
                {
                    ReportPropertyChanging("ToOrderLineNumber");
                    _ToOrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ToOrderLineNumber");
                }
            }
        }
        /// <summary>
        /// Backing field for AddedOrModifiedBy. It holds null until the factory or a caller assigns
        /// a non-null name.
        /// </summary>
        private global::System.String _AddedOrModifiedBy;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    ReportPropertyChanging("AddedOrModifiedBy");
                    // The true argument accepts null, which matches the IsNullable=true attribute
                    // on this property, so a set value can be cleared.
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }

        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="TransferReceiptOutput")]
    public class TransferReceiptOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new TransferReceiptOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Result">Initial value of the Result property.</param>
        /// <param name="Message">Initial value of the Message property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static TransferReceiptOutput CreateTransferReceiptOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Result, global::System.String Message, global::System.Boolean operationResult)
        {
            // Result and operationResult are taken as plain bool and stored as Nullable<bool>, so
            // both are non-null after the factory. Message may be passed as null because its
            // setter accepts null.
            TransferReceiptOutput transferReceiptOutput = new TransferReceiptOutput();
            transferReceiptOutput.InternalKey = InternalKey;
            transferReceiptOutput.NavigationKey = NavigationKey;
            transferReceiptOutput.Result = Result;
            // The Message field starts null. A null argument causes no report, while any non-null
            // text reports one change.
            transferReceiptOutput.Message = Message;
            transferReceiptOutput.operationResult = operationResult;
            return transferReceiptOutput;
        }

        #endregion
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
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        /// <summary>
        /// Nullable backing field for Result, kept separate from operationResult. Both read null on
        /// an instance made with new and never assigned.
        /// </summary>
        private Nullable<global::System.Boolean> _Result;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> Result
        {
            get
            {
                return _Result;
            }
            set
            {
                if (_Result != value)
                {
                    ReportPropertyChanging("Result");
                    // The Nullable overload returns the value unchanged, so the stored Result is
                    // exactly what the caller passed, null included.
                    _Result = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Result");
                }
            }
        }
        private global::System.String _Message;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Message
        {
            get
            {
                return _Message;
            }
            set
            {
                if (_Message != value)
                {
                    ReportPropertyChanging("Message");
                    // Passing true lets SetValidValue accept null, so Message can be cleared after
                    // it was set.
                    _Message = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Message");
                }
            }
        }
        /// <summary>
        /// Nullable backing field for operationResult. It has the same three states as Result and
        /// the same behaviour under the inequality check in its setter.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }

        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="TributeCardInput")]
    public class TributeCardInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new TributeCardInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OverrideValidation">Initial value of the OverrideValidation property.</param>
        public static TributeCardInput CreateTributeCardInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean OverrideValidation)
        {
            // Only the two keys and OverrideValidation are set. The TributeDetail collection is
            // not touched here; it is reached later through the relationship manager.
            TributeCardInput tributeCardInput = new TributeCardInput();
            tributeCardInput.InternalKey = InternalKey;
            tributeCardInput.NavigationKey = NavigationKey;
            // The bool argument becomes a non-null Nullable<bool>. Passing false still reports a
            // change because the field starts as null.
            tributeCardInput.OverrideValidation = OverrideValidation;
            return tributeCardInput;
        }

        #endregion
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
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        /// <summary>
        /// Nullable backing field, so an OverrideValidation that was never set (null) can be told
        /// apart from an explicit false.
        /// </summary>
        private Nullable<global::System.Boolean> _OverrideValidation;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> OverrideValidation
        {
            get
            {
                return _OverrideValidation;
            }
            set
            {
                if (_OverrideValidation != value)
                {
                    ReportPropertyChanging("OverrideValidation");
                    _OverrideValidation = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OverrideValidation");
                }
            }
        }

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "TributeCardInputTributeDetailToDonationTributeCardInfo", "DonationTributeCardInfo")]
        [XmlArray("TributeDetail"), XmlArrayItem(ElementName="DonationTributeCardInfo", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationTributeCardInfo))]
        [SoapIgnore()]
        [DataMember()]
        public EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationTributeCardInfo> TributeDetail
        {
            // No backing field exists for this collection. Every read goes to the relationship
            // manager obtained by casting this entity to IEntityWithRelationships.
            get
            {
                // The lookup depends on these exact strings: the full relationship name and the
                // target role name, matching the EdmRelationshipNavigationPropertyAttribute above.
                // The compiler does not check them, so renaming either one in the model means
                // editing this getter, the setter and the attribute together.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationTributeCardInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.TributeCardInputTributeDetailToDonationTributeCardInfo", "DonationTributeCardInfo");
            }
            // Assigning a collection passes it to InitializeRelatedCollection under the same
            // relationship and role names. The manager, not this class, keeps the items
            // afterwards.
            set
            {
                // A null assignment is ignored rather than clearing the relationship. Setting
                // TributeDetail to null leaves the existing collection and its items in place; to
                // empty it, call Clear on the collection instead.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.DonationTributeCardInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.TributeCardInputTributeDetailToDonationTributeCardInfo", "DonationTributeCardInfo", value);
                }
            }
        }

        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UpdateBoothInfoInput")]
    public class UpdateBoothInfoInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new UpdateBoothInfoInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static UpdateBoothInfoInput CreateUpdateBoothInfoInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.Int16 OrderLineNumber, global::System.String AddedOrModifiedBy)
        {
            // OrderLineNumber is taken as Int16 and stored as Nullable<short>, so after the
            // factory it always holds a line number between -32768 and 32767. OrderNumber and
            // AddedOrModifiedBy may be null.
            UpdateBoothInfoInput updateBoothInfoInput = new UpdateBoothInfoInput();
            updateBoothInfoInput.InternalKey = InternalKey;
            updateBoothInfoInput.NavigationKey = NavigationKey;
            updateBoothInfoInput.OrderNumber = OrderNumber;
            // The short to short? conversion cannot overflow. An int does not convert to short
            // implicitly, so callers holding an int must cast it themselves and deal with values
            // above 32767 before calling.
            updateBoothInfoInput.OrderLineNumber = OrderLineNumber;
            updateBoothInfoInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return updateBoothInfoInput;
        }

        #endregion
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
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        /// <summary>
        /// Backing field for OrderNumber. It starts null, and its setter accepts null, so the value
        /// may stay absent.
        /// </summary>
        private global::System.String _OrderNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                if (_OrderNumber != value)
                {
                    ReportPropertyChanging("OrderNumber");
                    // The true argument lets null through, so OrderNumber can be cleared. Clearing
                    // "100" to null reports a change because the values differ.
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        /// <summary>
        /// Nullable Int16 backing field. A bare instance reads null, while a factory-built one
        /// always holds a number.
        /// </summary>
        private Nullable<global::System.Int16> _OrderLineNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int16> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // The lifted comparison on short? treats null and 0 as different. Moving from null
                // to 0 reports a change, while 3 over 3 is skipped.
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    // The Nullable overload returns its value unchanged. The only range limit is
                    // the one Int16 itself imposes.
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "UpdateBoothInfoInputBoothInfoToBoothItem", "BoothItem")]
        [XmlArray("BoothInfo"), XmlArrayItem(ElementName="BoothItem", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.BoothItem))]
        [SoapIgnore()]
        [DataMember()]
        public EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.BoothItem> BoothInfo
        {
            // Same collection pattern as TributeDetail. There is no field; each read asks the
            // relationship manager for the BoothItem collection.
            get
            {
                // These strings pair UpdateBoothInfoInput with BoothItem under the relationship
                // named in the attribute. If they drift apart, the lookup no longer finds the
                // relationship this property describes.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.BoothItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateBoothInfoInputBoothInfoToBoothItem", "BoothItem");
            }
            set
            {
                // As with TributeDetail, a null assignment is a no-op, and a non-null collection
                // is handed to the relationship manager under the same names used by the getter.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.BoothItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateBoothInfoInputBoothInfoToBoothItem", "BoothItem", value);
                }
            }
        }

        #endregion
    
    }

    #endregion
    
}
