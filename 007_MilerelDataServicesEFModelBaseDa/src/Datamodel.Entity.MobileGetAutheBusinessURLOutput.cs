/*
 * Carries the result of a mobile request as an Entity Framework entity: a key, an optional
 * navigation key, an output URL and an optional success flag. The factory assigns each argument
 * through its property, so the null check on the key and the change reporting apply from the
 * start. Each setter acts only on a real change, reporting it before and after storing the value.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetAutheBusinessURLOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetAutheBusinessURLOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetAutheBusinessURLOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="outputURL">Initial value of the outputURL property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetAutheBusinessURLOutput CreateMobileGetAutheBusinessURLOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String outputURL, global::System.Boolean operationResult)
        {
            MobileGetAutheBusinessURLOutput mobileGetAutheBusinessURLOutput = new MobileGetAutheBusinessURLOutput();
            mobileGetAutheBusinessURLOutput.InternalKey = InternalKey;
            mobileGetAutheBusinessURLOutput.NavigationKey = NavigationKey;
            mobileGetAutheBusinessURLOutput.outputURL = outputURL;
            // The factory takes a plain Boolean that converts implicitly to the nullable property,
            // so an instance built here always has operationResult.HasValue true until null is
            // assigned later.
            mobileGetAutheBusinessURLOutput.operationResult = operationResult;
            return mobileGetAutheBusinessURLOutput;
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
                    // InternalKey rejects null through SetValidValue(value, false), so the factory
                    // throws if no key is supplied.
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
                    // NavigationKey accepts null, so passing null to the factory leaves it unset
                    // and raises no change reports.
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
        public global::System.String outputURL
        {
            get
            {
                return _outputURL;
            }
            set
            {
                if (_outputURL != value)
                {
                    ReportPropertyChanging("outputURL");
                    // outputURL accepts null, so an instance may carry no URL at all.
                    _outputURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("outputURL");
                }
            }
        }

        private global::System.String _outputURL;
    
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
                // The comparison is lifted over Nullable: null against false counts as a change,
                // while null against null does not, so clearing an unset flag raises no events.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // The Nullable overload of SetValidValue accepts null, which fits the
                    // IsNullable=true mapping of this property.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }

        /// <summary>
        /// Null on instances created with new rather than the factory, meaning no result has been
        /// set.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;

        #endregion



    }
}
