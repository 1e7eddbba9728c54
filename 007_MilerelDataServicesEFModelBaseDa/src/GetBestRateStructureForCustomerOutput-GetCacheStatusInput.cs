/*
 * Defines Entity Framework entity classes that hold the inputs and outputs of several data-service
 * calls as plain property bags deriving from BusinessEntity. Each class has a static factory that
 * creates an empty instance and assigns every argument through the public setters, so construction
 * follows the same change path as later updates. Every setter compares the new value with its
 * backing field and, only when they differ, calls ReportPropertyChanging, passes the value through
 * StructuralObject.SetValidValue, stores it, and then calls ReportPropertyChanged. InternalKey is
 * marked as the entity key in every class, and the attributes map each class to an EDM entity type
 * and make it serializable. The classes share no state and call nothing in one another.
 */
using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetBestRateStructureForCustomerOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [Serializable()]
    public class GetBestRateStructureForCustomerOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetBestRateStructureForCustomerOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="BestRateStructures">Initial value of the BestRateStructures property.</param>
        /// <param name="MemberRate">Initial value of the MemberRate property.</param>
        /// <param name="DefaultRateStructure">Initial value of the DefaultRateStructure property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetBestRateStructureForCustomerOutput CreateGetBestRateStructureForCustomerOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String BestRateStructures, global::System.String MemberRate, global::System.String DefaultRateStructure, global::System.Boolean operationResult)
        {
            // A new instance starts with every field at its default: null strings and null
            // nullable values. Each assignment below goes through the property setter rather than
            // the field, so change reporting and SetValidValue run as they would for any later
            // update.
            GetBestRateStructureForCustomerOutput getBestRateStructureForCustomerOutput = new GetBestRateStructureForCustomerOutput();
            // On a fresh object _InternalKey is null, so passing null here makes the setter's
            // comparison find no change, and SetValidValue is never reached. The key is left null
            // without the non-null check that a later assignment on a populated object would run.
            getBestRateStructureForCustomerOutput.InternalKey = InternalKey;
            getBestRateStructureForCustomerOutput.NavigationKey = NavigationKey;
            getBestRateStructureForCustomerOutput.BestRateStructures = BestRateStructures;
            // If the caller passes null for an optional string such as MemberRate, that setter
            // fires no notification at all, because the field already holds null.
            getBestRateStructureForCustomerOutput.MemberRate = MemberRate;
            getBestRateStructureForCustomerOutput.DefaultRateStructure = DefaultRateStructure;
            // The bool parameter is lifted into the Nullable<bool> property, so an object built
            // here always has operationResult set to true or false, never null. Both values differ
            // from the initial null, so this assignment always goes through the full change
            // sequence.
            getBestRateStructureForCustomerOutput.operationResult = operationResult;
            return getBestRateStructureForCustomerOutput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // The getter returns the backing field directly; a read causes no tracking or
            // validation.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares by ordinal value, not by reference. Assigning an equal
                // string, even a different instance, raises no notifications and leaves the field
                // untouched, and null against null also counts as equal.
                if (_InternalKey != value)
                {
                    // Must run before the field changes so that change tracking is told while the
                    // old value is still in place. After this call the property is reported as
                    // changing even if the next line throws.
                    ReportPropertyChanging("InternalKey");
                    // With false as the nullability flag, SetValidValue throws a
                    // ConstraintException for null. In that case the Changing report above has
                    // already gone out, but the field keeps its old value and no Changed report
                    // follows.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Raised only after the store, so anything reacting to it reads the new key
                    // from the getter.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Because of [Serializable], formatter-based serialization saves and restores this field
        /// directly and skips the setter. The DataMember on the property routes data-contract
        /// serialization through the getter and setter instead.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // An unchanged value, including null replacing null, skips the whole block without
                // any notification.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // True as the nullability flag lets null through, so NavigationKey can be
                    // cleared at any time, in line with IsNullable=true on its attribute.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Holds null on any instance where NavigationKey was never given a non-null value.
        /// </summary>
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String BestRateStructures
        {
            get
            {
                return _BestRateStructures;
            }
            set
            {
                // Example: changing "A" to "B" reports a change, and assigning "B" again
                // afterwards does nothing.
                if (_BestRateStructures != value)
                {
                    ReportPropertyChanging("BestRateStructures");
                    // Stored exactly as given, null included. No parsing or splitting of the
                    // string happens in this class.
                    _BestRateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BestRateStructures");
                }
            }
        }
        private global::System.String _BestRateStructures;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MemberRate
        {
            get
            {
                return _MemberRate;
            }
            set
            {
                if (_MemberRate != value)
                {
                    ReportPropertyChanging("MemberRate");
                    // The nullable string path again: SetValidValue returns the value unchanged
                    // and it is stored as is.
                    _MemberRate = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MemberRate");
                }
            }
        }
        private global::System.String _MemberRate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String DefaultRateStructure
        {
            get
            {
                return _DefaultRateStructure;
            }
            set
            {
                // The early-return check keeps repeated assignments of the same value from
                // producing duplicate Changing/Changed pairs.
                if (_DefaultRateStructure != value)
                {
                    ReportPropertyChanging("DefaultRateStructure");
                    // No format check is made, so any string, including the empty string, is kept
                    // as supplied.
                    _DefaultRateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DefaultRateStructure");
                }
            }
        }
        private global::System.String _DefaultRateStructure;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The lifted comparison of two Nullable<bool> values treats null against null as
                // equal. Null against false or true differs, so setting an unset result or
                // clearing a set one both report a change.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // This overload takes no nullability flag and hands the value back as given,
                    // so null is accepted here.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Starts as null, so an instance created with new rather than the factory carries no
        /// result until one is assigned.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;

        #endregion

    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetBiographyInfoInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [Serializable()]
    public class GetBiographyInfoInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetBiographyInfoInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CustomerID">Initial value of the CustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        public static GetBiographyInfoInput CreateGetBiographyInfoInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CustomerID, global::System.Int16 SubCustomerID)
        {
            // Only SubCustomerID needs a type change in this factory: its plain Int16 parameter is
            // widened into the Nullable<short> property.
            GetBiographyInfoInput getBiographyInfoInput = new GetBiographyInfoInput();
            getBiographyInfoInput.InternalKey = InternalKey;
            getBiographyInfoInput.NavigationKey = NavigationKey;
            // As in every factory here, the call order only sets the order of change
            // notifications. No setter reads another property, so the order does not affect the
            // values stored.
            getBiographyInfoInput.CustomerID = CustomerID;
            // Any short, 0 included, becomes a non-null value. For example, 0 differs from the
            // field's initial null, so the setter reports the change and stores 0 rather than
            // leaving the property empty.
            getBiographyInfoInput.SubCustomerID = SubCustomerID;
            return getBiographyInfoInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Setting the key to its current value does nothing. Any different value, null
                // included, goes on to the Changing report and the null check.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // A null here throws from SetValidValue, so this property can only be cleared
                    // on a fresh object through the factory path, never by a later assignment.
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // Accepts null because of the true flag. The stored reference is the same
                    // string instance that was passed in.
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CustomerID
        {
            get
            {
                return _CustomerID;
            }
            set
            {
                if (_CustomerID != value)
                {
                    ReportPropertyChanging("CustomerID");
                    // CustomerID is held as a string and accepts null like the other optional
                    // strings. Nothing here checks its format or length.
                    _CustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerID");
                }
            }
        }
        private global::System.String _CustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int16> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // For Nullable<short>, setting 5 to 5 reports nothing, while 5 to null or null to
                // 5 runs the full change sequence.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    // The nullable short overload returns its argument, so the full Int16 range
                    // and null are all accepted.
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        /// <summary>
        /// Null until set, which is distinct from 0. Readers should check HasValue rather than
        /// assume a number.
        /// </summary>
        private Nullable<global::System.Int16> _SubCustomerID;

        #endregion

    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetBiographyInfoOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [Serializable()]
    public class GetBiographyInfoOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetBiographyInfoOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CustomerID">Initial value of the CustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="LabelName">Initial value of the LabelName property.</param>
        /// <param name="EmployerName">Initial value of the EmployerName property.</param>
        /// <param name="CustomerType">Initial value of the CustomerType property.</param>
        /// <param name="CustomerAddress">Initial value of the CustomerAddress property.</param>
        /// <param name="CustomerTitle">Initial value of the CustomerTitle property.</param>
        /// <param name="EmailAddress">Initial value of the EmailAddress property.</param>
        /// <param name="CustomerURL">Initial value of the CustomerURL property.</param>
        /// <param name="CustomerImageName">Initial value of the CustomerImageName property.</param>
        /// <param name="CustomerImagePath">Initial value of the CustomerImagePath property.</param>
        /// <param name="BiographyInformation">Initial value of the BiographyInformation property.</param>
        /// <param name="PrimaryPhone">Initial value of the PrimaryPhone property.</param>
        /// <param name="PrimaryFax">Initial value of the PrimaryFax property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetBiographyInfoOutput CreateGetBiographyInfoOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CustomerID, global::System.Int16 SubCustomerID, global::System.String LabelName, global::System.String EmployerName, global::System.String CustomerType, global::System.String CustomerAddress, global::System.String CustomerTitle, global::System.String EmailAddress, global::System.String CustomerURL, global::System.String CustomerImageName, global::System.String CustomerImagePath, global::System.String BiographyInformation, global::System.String PrimaryPhone, global::System.String PrimaryFax, global::System.Boolean operationResult)
        {
            // The factory assigns fifteen strings, one short and one bool in parameter order. Each
            // setter is independent, so the order only decides the order in which notifications go
            // out.
            GetBiographyInfoOutput getBiographyInfoOutput = new GetBiographyInfoOutput();
            // If InternalKey is the only non-null argument, it is the only string setter that
            // sends notifications, because every other null string matches its null field.
            getBiographyInfoOutput.InternalKey = InternalKey;
            getBiographyInfoOutput.NavigationKey = NavigationKey;
            getBiographyInfoOutput.CustomerID = CustomerID;
            // The Int16 argument becomes a non-null Nullable<short>, so a factory-built output
            // always has SubCustomerID set.
            getBiographyInfoOutput.SubCustomerID = SubCustomerID;
            getBiographyInfoOutput.LabelName = LabelName;
            getBiographyInfoOutput.EmployerName = EmployerName;
            getBiographyInfoOutput.CustomerType = CustomerType;
            // A null address leaves CustomerAddress null with no notification, because the setter
            // sees no change from the default.
            getBiographyInfoOutput.CustomerAddress = CustomerAddress;
            getBiographyInfoOutput.CustomerTitle = CustomerTitle;
            getBiographyInfoOutput.EmailAddress = EmailAddress;
            getBiographyInfoOutput.CustomerURL = CustomerURL;
            getBiographyInfoOutput.CustomerImageName = CustomerImageName;
            getBiographyInfoOutput.CustomerImagePath = CustomerImagePath;
            getBiographyInfoOutput.BiographyInformation = BiographyInformation;
            getBiographyInfoOutput.PrimaryPhone = PrimaryPhone;
            getBiographyInfoOutput.PrimaryFax = PrimaryFax;
            // Always true or false after this line. Either value differs from null and is
            // therefore reported.
            getBiographyInfoOutput.operationResult = operationResult;
            return getBiographyInfoOutput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // The key's change check works like the others: only a real difference moves on to
                // notification and validation.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Throws a ConstraintException for null before the field is touched, so the
                    // previous key is kept in that case.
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // Null is allowed and stored, and the Changing/Changed pair still fires when a
                    // non-null value is cleared.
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CustomerID
        {
            get
            {
                return _CustomerID;
            }
            set
            {
                if (_CustomerID != value)
                {
                    ReportPropertyChanging("CustomerID");
                    _CustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerID");
                }
            }
        }
        private global::System.String _CustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int16> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Clearing SubCustomerID to null counts as a change when it held a number, and is
                // reported that way.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    // Passes the value through unchanged, with no range limit beyond what Int16
                    // itself allows.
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LabelName
        {
            get
            {
                return _LabelName;
            }
            set
            {
                if (_LabelName != value)
                {
                    ReportPropertyChanging("LabelName");
                    // Stored as given: no trimming and no case change.
                    _LabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LabelName");
                }
            }
        }
        private global::System.String _LabelName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EmployerName
        {
            get
            {
                return _EmployerName;
            }
            set
            {
                if (_EmployerName != value)
                {
                    ReportPropertyChanging("EmployerName");
                    // Same optional-string sequence, so an equal value leaves both the field and
                    // the notifications untouched.
                    _EmployerName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmployerName");
                }
            }
        }
        private global::System.String _EmployerName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CustomerType
        {
            get
            {
                return _CustomerType;
            }
            set
            {
                if (_CustomerType != value)
                {
                    ReportPropertyChanging("CustomerType");
                    // CustomerType is free text at this level. No set of allowed values is checked
                    // here.
                    _CustomerType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerType");
                }
            }
        }
        private global::System.String _CustomerType;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CustomerAddress
        {
            get
            {
                return _CustomerAddress;
            }
            set
            {
                if (_CustomerAddress != value)
                {
                    ReportPropertyChanging("CustomerAddress");
                    // The address is kept as one string, and nothing here splits it into parts.
                    _CustomerAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerAddress");
                }
            }
        }
        private global::System.String _CustomerAddress;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CustomerTitle
        {
            get
            {
                return _CustomerTitle;
            }
            set
            {
                if (_CustomerTitle != value)
                {
                    ReportPropertyChanging("CustomerTitle");
                    // Accepts null and the empty string alike, both through SetValidValue with the
                    // true flag.
                    _CustomerTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerTitle");
                }
            }
        }
        private global::System.String _CustomerTitle;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EmailAddress
        {
            get
            {
                return _EmailAddress;
            }
            set
            {
                if (_EmailAddress != value)
                {
                    ReportPropertyChanging("EmailAddress");
                    // No address-format check happens here, so any string is accepted and stored.
                    _EmailAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmailAddress");
                }
            }
        }
        private global::System.String _EmailAddress;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CustomerURL
        {
            get
            {
                return _CustomerURL;
            }
            set
            {
                if (_CustomerURL != value)
                {
                    ReportPropertyChanging("CustomerURL");
                    // Kept as a plain string and not parsed as a Uri, so malformed text is stored
                    // without error.
                    _CustomerURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerURL");
                }
            }
        }
        private global::System.String _CustomerURL;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CustomerImageName
        {
            get
            {
                return _CustomerImageName;
            }
            set
            {
                if (_CustomerImageName != value)
                {
                    ReportPropertyChanging("CustomerImageName");
                    // Only the name is stored, and no file is opened or checked.
                    _CustomerImageName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerImageName");
                }
            }
        }
        private global::System.String _CustomerImageName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CustomerImagePath
        {
            get
            {
                return _CustomerImagePath;
            }
            set
            {
                if (_CustomerImagePath != value)
                {
                    ReportPropertyChanging("CustomerImagePath");
                    // The path text is stored as given and is not resolved, normalised or checked
                    // on disk.
                    _CustomerImagePath = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerImagePath");
                }
            }
        }
        private global::System.String _CustomerImagePath;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String BiographyInformation
        {
            get
            {
                return _BiographyInformation;
            }
            set
            {
                if (_BiographyInformation != value)
                {
                    ReportPropertyChanging("BiographyInformation");
                    // A single possibly long string. There is no length limit in this setter.
                    _BiographyInformation = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BiographyInformation");
                }
            }
        }
        private global::System.String _BiographyInformation;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PrimaryPhone
        {
            get
            {
                return _PrimaryPhone;
            }
            set
            {
                if (_PrimaryPhone != value)
                {
                    ReportPropertyChanging("PrimaryPhone");
                    // Stored as text, so formatting such as spaces or dashes is kept as supplied.
                    _PrimaryPhone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryPhone");
                }
            }
        }
        private global::System.String _PrimaryPhone;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PrimaryFax
        {
            get
            {
                return _PrimaryFax;
            }
            set
            {
                if (_PrimaryFax != value)
                {
                    ReportPropertyChanging("PrimaryFax");
                    // Same as PrimaryPhone: null is allowed and no format is checked.
                    _PrimaryFax = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryFax");
                }
            }
        }
        private global::System.String _PrimaryFax;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Lifted bool comparison: true to false and false to true are both changes, and so
                // is any move to or from null.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // The value is returned unchanged, so all three states (true, false and null)
                    // can be stored.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Null only when the object was made with new or the result was cleared afterwards,
        /// because the factory always sets a bool.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;

        #endregion

    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetBoughtThisBoughtThatInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [Serializable()]
    public class GetBoughtThisBoughtThatInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetBoughtThisBoughtThatInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="TopCount">Initial value of the TopCount property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="RateStructures">Initial value of the RateStructures property.</param>
        /// <param name="SortBy">Initial value of the SortBy property.</param>
        public static GetBoughtThisBoughtThatInput CreateGetBoughtThisBoughtThatInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerID, global::System.Int16 SubCustomerID, global::System.Int32 TopCount, global::System.Int32 ProductID, global::System.String CurrencyCode, global::System.String RateStructures, global::System.String SortBy)
        {
            // Both nullable and non-nullable value types are filled here. SubCustomerID and
            // TopCount are Nullable<T> properties filled from plain parameters, while ProductID is
            // a plain int.
            GetBoughtThisBoughtThatInput getBoughtThisBoughtThatInput = new GetBoughtThisBoughtThatInput();
            getBoughtThisBoughtThatInput.InternalKey = InternalKey;
            getBoughtThisBoughtThatInput.NavigationKey = NavigationKey;
            getBoughtThisBoughtThatInput.MasterCustomerID = MasterCustomerID;
            getBoughtThisBoughtThatInput.SubCustomerID = SubCustomerID;
            // An int TopCount such as 10 becomes a non-null Nullable<int>. The property can still
            // be set to null directly after construction.
            getBoughtThisBoughtThatInput.TopCount = TopCount;
            // ProductID already holds 0 on a new object, so passing 0 makes the setter see no
            // change: no notification fires and the default 0 is kept. Any other value, such as
            // 42, runs the full change sequence.
            getBoughtThisBoughtThatInput.ProductID = ProductID;
            // A null argument leaves the field null without entering the change sequence, because
            // it matches the initial value.
            getBoughtThisBoughtThatInput.CurrencyCode = CurrencyCode;
            getBoughtThisBoughtThatInput.RateStructures = RateStructures;
            getBoughtThisBoughtThatInput.SortBy = SortBy;
            return getBoughtThisBoughtThatInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int16> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Comparison is lifted for Nullable<short>, so a null SubCustomerID and a numeric
                // one are treated as different.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> TopCount
        {
            get
            {
                return _TopCount;
            }
            set
            {
                // Nullable<int> comparison: null to 10 or 10 to null counts as a change, while 10
                // to 10 does not.
                if (_TopCount != value)
                {
                    ReportPropertyChanging("TopCount");
                    // No lower or upper bound is enforced, so 0 or a negative count is stored as
                    // passed.
                    _TopCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TopCount");
                }
            }
        }
        /// <summary>
        /// Null until assigned, so a caller that builds the object with new must set TopCount
        /// explicitly to get a value.
        /// </summary>
        private Nullable<global::System.Int32> _TopCount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32 ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                // Plain int comparison. The type cannot hold null, so only a numerically different
                // value gets past this check.
                if (_ProductID != value)
                {
                    ReportPropertyChanging("ProductID");
                    // The int overload returns its argument, so no range check applies and
                    // negative values are stored as given.
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }
        /// <summary>
        /// Defaults to 0, which is also what an instance created with new reports until ProductID
        /// is assigned.
        /// </summary>
        private global::System.Int32 _ProductID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                // Ordinal comparison, so "usd" and "USD" count as different values and switching
                // between them reports a change.
                if (_CurrencyCode != value)
                {
                    ReportPropertyChanging("CurrencyCode");
                    // Stored without trimming, case change or format check, so the code is kept
                    // exactly as supplied.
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // RateStructures is held as one string. Nothing here splits or parses it, so
                    // any list format is left to the code that reads it.
                    _RateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructures");
                }
            }
        }
        private global::System.String _RateStructures;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SortBy
        {
            get
            {
                return _SortBy;
            }
            set
            {
                if (_SortBy != value)
                {
                    ReportPropertyChanging("SortBy");
                    // SortBy is a raw string as well, and this class does not check it against any
                    // set of sort keys.
                    _SortBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SortBy");
                }
            }
        }
        /// <summary>
        /// Keeps whatever text was last assigned.
        /// </summary>
        private global::System.String _SortBy;

        #endregion

    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCacheStatusInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [Serializable()]
    public class GetCacheStatusInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetCacheStatusInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CacheItemKey">Initial value of the CacheItemKey property.</param>
        public static GetCacheStatusInput CreateGetCacheStatusInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CacheItemKey)
        {
            // The key, the navigation string and the cache item key are all strings, so this
            // factory has no value-type conversions.
            GetCacheStatusInput getCacheStatusInput = new GetCacheStatusInput();
            getCacheStatusInput.InternalKey = InternalKey;
            getCacheStatusInput.NavigationKey = NavigationKey;
            // A null CacheItemKey on a fresh object is a no-op for the setter. Any non-null
            // string, the empty string included, differs from null and is reported and stored.
            getCacheStatusInput.CacheItemKey = CacheItemKey;
            return getCacheStatusInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // The key follows the same early-return rule as in the other classes, so
                // re-assigning the same key is harmless.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Throws a ConstraintException for null, leaving the current key in place and
                    // skipping the Changed report.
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CacheItemKey
        {
            get
            {
                return _CacheItemKey;
            }
            set
            {
                // Once a key is set, assigning the same text again sends no notifications.
                if (_CacheItemKey != value)
                {
                    ReportPropertyChanging("CacheItemKey");
                    // Any string is accepted, and nothing here checks that a matching cache entry
                    // exists.
                    _CacheItemKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CacheItemKey");
                }
            }
        }
        private global::System.String _CacheItemKey;

        #endregion

    }

    #endregion
    
}
