/*
 * Defines an Entity Framework entity type that holds the result of saving an address: a string
 * key, an optional navigation key, a nullable address id and a nullable success flag. Callers
 * build it through the static factory, which sends each value through the property setters. Each
 * setter raises the inherited change notifications around the assignment, and only when the new
 * value differs from the stored one.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// Maps the class to the conceptual-model entity type of this name. Serializable and
    /// DataContract with IsReference=true let it travel over binary or data-contract serialization,
    /// and an instance shared within a graph is written once and then referenced.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="SaveAddressOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class SaveAddressOutput : BusinessEntity
    {
        #region Public Factory Method
        /// <summary>
        /// Create a new SaveAddressOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        public static SaveAddressOutput CreateSaveAddressOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 CusAddressId, global::System.Boolean operationResult)
        {
            // The id and flag arrive as non-nullable values, so a factory-made object never has
            // null in them. For example, CreateSaveAddressOutput("k", null, 42, true) yields
            // CusAddressId 42 and operationResult true.
            SaveAddressOutput saveAddressOutput = new SaveAddressOutput();
            saveAddressOutput.InternalKey = InternalKey;
            saveAddressOutput.NavigationKey = NavigationKey;
            saveAddressOutput.CusAddressId = CusAddressId;
            saveAddressOutput.operationResult = operationResult;
            return saveAddressOutput;
        }

        #endregion
        #region Primitive Properties
        /// <summary>
        /// Only InternalKey is marked as the entity key and declared non-nullable.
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
                // A new object starts with a null field, so assigning null makes this test false
                // and skips SetValidValue's null check.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw on a null string; reaching this line
                    // with null therefore fails.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
                    // Passing true lets SetValidValue accept null for this optional key.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> CusAddressId
        {
            get
            {
                return _CusAddressId;
            }
            set
            {
                // Nullable comparison treats null and a value as different, so null to 0 still
                // raises notifications.
                if (_CusAddressId != value)
                {
                    ReportPropertyChanging("CusAddressId");
                    _CusAddressId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CusAddressId");
                }
            }
        }
        private Nullable<global::System.Int64> _CusAddressId;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Going from null to false counts as a change here, so the pair of notifications
                // fires.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;

        #endregion
    
    }
}
