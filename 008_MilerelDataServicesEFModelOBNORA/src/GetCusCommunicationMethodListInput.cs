/*
 * Carries the request values for a customer communication-method list lookup as an Entity
 * Framework entity that the runtime and data-contract serializers can also serialize. The static
 * factory builds an instance by passing each argument through its property setter, so construction
 * gets the same checks and notifications as later assignments. Each setter compares the new value
 * with its backing field. Only on a difference does it call ReportPropertyChanging, store the
 * value through StructuralObject.SetValidValue, and then call ReportPropertyChanged.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCusCommunicationMethodListInput")]
    public class GetCusCommunicationMethodListInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetCusCommunicationMethodListInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        public static GetCusCommunicationMethodListInput CreateGetCusCommunicationMethodListInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId)
        {
            // A fresh instance starts with null strings and a SubCustomerId of 0, so a setter
            // below that receives one of those values sees no difference and reports nothing. For
            // example, passing 0 for SubCustomerId stores nothing and raises no notifications.
            GetCusCommunicationMethodListInput getCusCommunicationMethodListInput = new GetCusCommunicationMethodListInput();
            // InternalKey is set first, and SetValidValue with false throws on null, so a null key
            // stops the factory before any other property is filled.
            getCusCommunicationMethodListInput.InternalKey = InternalKey;
            getCusCommunicationMethodListInput.NavigationKey = NavigationKey;
            getCusCommunicationMethodListInput.MasterCustomerId = MasterCustomerId;
            getCusCommunicationMethodListInput.SubCustomerId = SubCustomerId;
            return getCusCommunicationMethodListInput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// EntityKeyProperty marks InternalKey as the entity's key in the model, and DataMember
        /// puts it into data-contract serialization.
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
                // String != compares content rather than reference, so assigning an equal string
                // held in another instance is a no-op.
                if (_InternalKey != value)
                {
                    // The changing call runs before the store and the changed call after it, so
                    // listeners see the old value at the first call and the new one at the second.
                    ReportPropertyChanging("InternalKey");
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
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
        private global::System.String _MasterCustomerId;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
                    ReportPropertyChanging("SubCustomerId");
                    // Int32 cannot be null, so SetValidValue only returns the value here, and the
                    // equality check above is what skips repeated assignments such as 5 followed
                    // by 5.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Int32 _SubCustomerId;

        #endregion

    }
}
