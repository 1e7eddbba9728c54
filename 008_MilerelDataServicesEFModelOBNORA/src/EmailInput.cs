/*
 * Wraps a single email id in an entity, together with the usual key and navigation key, and has no
 * relationships. Its setters skip equal values and raise the inherited changing and changed
 * notifications around each store, and StructuralObject.SetValidValue rejects a null InternalKey.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="EmailInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class EmailInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new EmailInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="EmailId">Initial value of the EmailId property.</param>
        public static EmailInput CreateEmailInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String EmailId)
        {
            // The key is assigned first, so a null InternalKey throws before NavigationKey or
            // EmailId is set, and no object is returned.
            EmailInput emailInput = new EmailInput();
            emailInput.InternalKey = InternalKey;
            emailInput.NavigationKey = NavigationKey;
            emailInput.EmailId = EmailId;
            return emailInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    // The false flag makes null a validation error for the key; the other two
                    // properties accept null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // NavigationKey passes validation whether null or not.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String EmailId
        {
            get
            {
                return _EmailId;
            }
            set
            {
                if (_EmailId != value)
                {
                    ReportPropertyChanging("EmailId");
                    // EmailId is stored exactly as given; null is allowed, and no address format
                    // is checked here.
                    _EmailId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmailId");
                }
            }
        }
        private global::System.String _EmailId;

        #endregion

    }
    
    #endregion
    
}
