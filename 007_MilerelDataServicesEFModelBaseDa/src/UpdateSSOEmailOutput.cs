/*
 * Holds the outcome of an operation as an Entity Framework entity: a string key and navigation
 * key, a message, and two nullable Boolean flags, IsUpdated and operationResult. The static
 * factory assigns every property through its setter, and because its flag parameters are plain
 * Booleans, a factory-built object always has both flags set. Every setter compares the new value
 * with the stored one and only on a difference reports the change, stores the value through
 * StructuralObject.SetValidValue and reports the change again. The attributes make the object
 * serializable as a data contract with references kept.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Data.Spatial;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;


namespace Milerel.DataServices.EF.Model.Base.DataModel
{

    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="UpdateSSOEmailOutput")]
    public class UpdateSSOEmailOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UpdateSSOEmailOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey.</param>
        /// <param name="IsUpdated">Initial value of the IsUpdated.</param>
        /// <param name="Message">Initial value of the Message.</param>
        /// <param name="operationResult">Initial value of the operationResult.</param>
        public static UpdateSSOEmailOutput CreateUpdateSSOEmailOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsUpdated, global::System.String Message, global::System.Boolean operationResult)
        {
            // The object is filled through the setters, so the change reports and the null rule
            // apply to each value.
            UpdateSSOEmailOutput updateSSOEmailOutput = new UpdateSSOEmailOutput();
            updateSSOEmailOutput.InternalKey = InternalKey;
            updateSSOEmailOutput.NavigationKey = NavigationKey;
            // The bool argument converts implicitly to Nullable<bool>; since the field starts
            // null, even false differs from it, so it is stored and reported, leaving IsUpdated
            // either true or false, never null.
            updateSSOEmailOutput.IsUpdated = IsUpdated;
            updateSSOEmailOutput.Message = Message;
            // Same conversion as IsUpdated, so operationResult always holds a value after the
            // factory.
            updateSSOEmailOutput.operationResult = operationResult;
            return updateSSOEmailOutput;
        }

        #endregion

        #region Primitive Properties
        /// <summary>
        /// Key field; a null key passed to the factory leaves it null, because null equals the
        /// initial value and the setter skips the write.
        /// </summary>
        private string _InternalKey;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public string InternalKey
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
        private string _NavigationKey;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string NavigationKey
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
        /// Null means no value has been assigned, which the property keeps distinct from false.
        /// </summary>
        private Nullable<global::System.Boolean> _IsUpdated;
    
            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> IsUpdated
        {
            get
            {
                return _IsUpdated;
            }
            set
            {
                // Lifted comparison: null against false is unequal, so the change is reported;
                // false against false is equal, so nothing happens.
                if (_IsUpdated != value)
                {
                    ReportPropertyChanging("IsUpdated");
                    // This overload of SetValidValue takes no nullability flag, so null is
                    // accepted and can be assigned to clear the flag.
                    _IsUpdated = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsUpdated");
                }
            }
        }
        private string _Message;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string Message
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
                    // Passing true lets the message be null.
                    _Message = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Message");
                }
            }
        }
        /// <summary>
        /// Backing field for the second flag; null until assigned, as with IsUpdated.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;

            /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Same lifted comparison as IsUpdated: only a move between null, true and false is
                // reported.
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

    #endregion

    #region Complex Types
    #endregion

}
