/*
 * Carries a key, an optional navigation key and a pair of customer identifiers as an Entity
 * Framework entity object with no collections. Every setter compares before writing, checks the
 * value through StructuralObject.SetValidValue and reports the change on both sides of the write,
 * so unchanged assignments raise nothing. The factory fills all four values through those setters
 * at once.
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
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetParticipationInfoInput")]
    [Serializable()]
    [DataContract(IsReference=true)]
    public class MobileGetParticipationInfoInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetParticipationInfoInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        public static MobileGetParticipationInfoInput CreateMobileGetParticipationInfoInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerID, global::System.Int32 SubCustomerID)
        {
            // Values go through the setters rather than the fields, so creation gets the same
            // checks as later assignments. Because the object is not attached yet, the
            // notifications only raise events.
            MobileGetParticipationInfoInput mobileGetParticipationInfoInput = new MobileGetParticipationInfoInput();
            // If InternalKey is null, it equals the field's starting null, the setter returns
            // early, and no ConstraintException is raised.
            mobileGetParticipationInfoInput.InternalKey = InternalKey;
            mobileGetParticipationInfoInput.NavigationKey = NavigationKey;
            mobileGetParticipationInfoInput.MasterCustomerID = MasterCustomerID;
            // The Int32 argument is wrapped into the nullable SubCustomerID, so a factory-built
            // object always holds a number there, including zero or a negative one.
            mobileGetParticipationInfoInput.SubCustomerID = SubCustomerID;
            return mobileGetParticipationInfoInput;
        }

        #endregion

        #region Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Equal strings by content skip the notifications and the write.
                if (_InternalKey != value)
                {
                    // The tracker reads the old value here as the original, so this call must come
                    // before the field changes; a key change on an object tracked outside the
                    // Added state is refused.
                    ReportPropertyChanging("InternalKey");
                    // Passing false rejects null with a ConstraintException, in line with
                    // IsNullable=false.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                // Only whether null is allowed is checked; no length or format rule applies to
                // MasterCustomerID.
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Lifted nullable comparison: null to null is skipped, while 5 to null or null to
                // 5 notifies and writes.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerID;
        #endregion
    }
}
