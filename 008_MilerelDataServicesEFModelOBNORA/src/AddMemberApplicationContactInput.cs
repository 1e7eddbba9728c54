/*
 * Defines a data-model entity that carries the input fields for adding a contact to a member
 * application: a key, a customer id, contact details and three flag strings. The static factory
 * builds an instance by assigning each value through its property setter, so the same checks and
 * change events apply as for later edits. Each setter follows one pattern. It ignores equal
 * values, calls a partial "Changing" hook, reports the change to the inherited tracking methods,
 * stores the value through StructuralObject.SetValidValue, reports completion, then calls a
 * partial "Changed" hook. InternalKey is the entity key and is the only property that rejects
 * null.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// DataModel EntityType.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AddMemberApplicationContactInput")]
    public partial class AddMemberApplicationContactInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AddMemberApplicationContactInput Object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="CustomerId">Initial value of CustomerId.</param>
        /// <param name="ContactTypeConcat">Initial value of ContactTypeConcat.</param>
        /// <param name="Name">Initial value of Name.</param>
        /// <param name="Title">Initial value of Title.</param>
        /// <param name="Email">Initial value of Email.</param>
        /// <param name="Phone">Initial value of Phone.</param>
        /// <param name="ServicesFlag">Initial value of ServicesFlag.</param>
        /// <param name="WebsiteFlag">Initial value of WebsiteFlag.</param>
        /// <param name="SurveyFlag">Initial value of SurveyFlag.</param>
        public static AddMemberApplicationContactInput CreateAddMemberApplicationContactInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CustomerId, global::System.String ContactTypeConcat, global::System.String Name, global::System.String Title, global::System.String Email, global::System.String Phone, global::System.String ServicesFlag, global::System.String WebsiteFlag, global::System.String SurveyFlag)
        {
            // Builds the entity through the public setters rather than the backing fields, so
            // every assignment runs the nullability check and raises the same change notifications
            // as any later edit.
            AddMemberApplicationContactInput addMemberApplicationContactInput = new AddMemberApplicationContactInput();
            // InternalKey is assigned first and is the only non-nullable value, so a null key
            // throws here before any other field is filled in, and the caller never receives a
            // half-built object.
            addMemberApplicationContactInput.InternalKey = InternalKey;
            addMemberApplicationContactInput.NavigationKey = NavigationKey;
            addMemberApplicationContactInput.CustomerId = CustomerId;
            addMemberApplicationContactInput.ContactTypeConcat = ContactTypeConcat;
            addMemberApplicationContactInput.Name = Name;
            addMemberApplicationContactInput.Title = Title;
            addMemberApplicationContactInput.Email = Email;
            addMemberApplicationContactInput.Phone = Phone;
            addMemberApplicationContactInput.ServicesFlag = ServicesFlag;
            addMemberApplicationContactInput.WebsiteFlag = WebsiteFlag;
            addMemberApplicationContactInput.SurveyFlag = SurveyFlag;
            // All eleven properties have been set; only InternalKey is guaranteed non-null, and
            // any other argument passed as null stays null.
            return addMemberApplicationContactInput;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for InternalKey in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // Returns the stored string as is; with no default it reads null until a value is
            // assigned.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents, so assigning an equal string (for example
                // "K1" over "K1") skips the hooks and notifications, and the entity is not
                // reported as changed.
                if (_InternalKey != value)
                {
                    // The Changing hook runs before any tracking call, so a hook implemented in
                    // another part of this partial class sees the old value still stored and the
                    // new one as its argument.
                    OninternalKeyChanging(value);
                    // The tracker must hear about the change before the field is overwritten;
                    // calling ReportPropertyChanged without this preceding call breaks the
                    // expected Changing/Changed pairing.
                    ReportPropertyChanging("InternalKey");
                    // Passing false tells SetValidValue that null is not allowed, so setting
                    // InternalKey to null throws a ConstraintException and leaves the old key in
                    // place.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Completes the notification pair opened by ReportPropertyChanging, after the
                    // new value is stored.
                    ReportPropertyChanged("InternalKey");
                    // Runs last, so a Changed hook sees the value already stored and the change
                    // already reported.
                    OninternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Holds the key value; it is read and written only through the InternalKey property within
        /// this code.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Partial hooks with no body here; if no other part of the class implements them, calling
        /// them has no effect.
        /// </summary>
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// There are no comments for NavigationKey in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Null and a non-null string compare as unequal, so moving between null and a
                // value always goes through the full notification sequence.
                if (_NavigationKey != value)
                {
                    OnnavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true allows null, so clearing NavigationKey stores null instead of
                    // throwing.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnnavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnnavigationKeyChanging(global::System.String value);
        partial void OnnavigationKeyChanged();
    
        /// <summary>
        /// There are no comments for CustomerId in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String CustomerId
        {
            get
            {
                return _CustomerId;
            }
            set
            {
                // Same change guard as the other properties; for example, setting CustomerId from
                // null to "C7" fires both hooks and both reports, while setting "C7" again fires
                // nothing.
                if (_CustomerId != value)
                {
                    OncustomerIdChanging(value);
                    ReportPropertyChanging("CustomerId");
                    // Nullable like every property except InternalKey, so the factory accepts a
                    // null CustomerId.
                    _CustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerId");
                    OncustomerIdChanged();
                }
            }
        }
        private global::System.String _CustomerId;
        partial void OncustomerIdChanging(global::System.String value);
        partial void OncustomerIdChanged();
    
        /// <summary>
        /// There are no comments for ContactTypeConcat in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String ContactTypeConcat
        {
            get
            {
                return _ContactTypeConcat;
            }
            set
            {
                if (_ContactTypeConcat != value)
                {
                    OncontactTypeConcatChanging(value);
                    ReportPropertyChanging("ContactTypeConcat");
                    // ContactTypeConcat is stored as one opaque string; no splitting or format
                    // check happens here.
                    _ContactTypeConcat = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ContactTypeConcat");
                    OncontactTypeConcatChanged();
                }
            }
        }
        private global::System.String _ContactTypeConcat;
        partial void OncontactTypeConcatChanging(global::System.String value);
        partial void OncontactTypeConcatChanged();
    
        /// <summary>
        /// There are no comments for Name in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String Name
        {
            get
            {
                return _Name;
            }
            set
            {
                if (_Name != value)
                {
                    OnnameChanging(value);
                    ReportPropertyChanging("Name");
                    // Name, like the other nullable strings, is stored without any length or
                    // content check in this setter.
                    _Name = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                    OnnameChanged();
                }
            }
        }
        private global::System.String _Name;
        partial void OnnameChanging(global::System.String value);
        partial void OnnameChanged();
    
        /// <summary>
        /// There are no comments for Title in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String Title
        {
            get
            {
                return _Title;
            }
            set
            {
                if (_Title != value)
                {
                    OntitleChanging(value);
                    ReportPropertyChanging("Title");
                    // The order of steps matches the other setters, so hooks for Title observe the
                    // same before-and-after states.
                    _Title = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Title");
                    OntitleChanged();
                }
            }
        }
        private global::System.String _Title;
        partial void OntitleChanging(global::System.String value);
        partial void OntitleChanged();
    
        /// <summary>
        /// There are no comments for Email in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String Email
        {
            get
            {
                return _Email;
            }
            set
            {
                if (_Email != value)
                {
                    OnemailChanging(value);
                    ReportPropertyChanging("Email");
                    // Email is stored as given; no format check happens anywhere in this class.
                    _Email = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Email");
                    OnemailChanged();
                }
            }
        }
        private global::System.String _Email;
        partial void OnemailChanging(global::System.String value);
        partial void OnemailChanged();
    
        /// <summary>
        /// There are no comments for Phone in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String Phone
        {
            get
            {
                return _Phone;
            }
            set
            {
                if (_Phone != value)
                {
                    OnphoneChanging(value);
                    ReportPropertyChanging("Phone");
                    // Phone is stored as a free-form string with no normalisation.
                    _Phone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Phone");
                    OnphoneChanged();
                }
            }
        }
        private global::System.String _Phone;
        partial void OnphoneChanging(global::System.String value);
        partial void OnphoneChanged();
    
        /// <summary>
        /// There are no comments for ServicesFlag in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String ServicesFlag
        {
            get
            {
                return _ServicesFlag;
            }
            set
            {
                if (_ServicesFlag != value)
                {
                    OnservicesFlagChanging(value);
                    ReportPropertyChanging("ServicesFlag");
                    // ServicesFlag is typed as a string, not a boolean, so any text is accepted
                    // and stored unchanged.
                    _ServicesFlag = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ServicesFlag");
                    OnservicesFlagChanged();
                }
            }
        }
        private global::System.String _ServicesFlag;
        partial void OnservicesFlagChanging(global::System.String value);
        partial void OnservicesFlagChanged();
    
        /// <summary>
        /// There are no comments for WebsiteFlag in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String WebsiteFlag
        {
            get
            {
                return _WebsiteFlag;
            }
            set
            {
                if (_WebsiteFlag != value)
                {
                    OnwebsiteFlagChanging(value);
                    ReportPropertyChanging("WebsiteFlag");
                    // WebsiteFlag, like the other flags, carries no check on which values are
                    // allowed.
                    _WebsiteFlag = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WebsiteFlag");
                    OnwebsiteFlagChanged();
                }
            }
        }
        private global::System.String _WebsiteFlag;
        partial void OnwebsiteFlagChanging(global::System.String value);
        partial void OnwebsiteFlagChanged();
    
        /// <summary>
        /// There are no comments for SurveyFlag in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String SurveyFlag
        {
            get
            {
                return _SurveyFlag;
            }
            set
            {
                if (_SurveyFlag != value)
                {
                    OnsurveyFlagChanging(value);
                    ReportPropertyChanging("SurveyFlag");
                    // SurveyFlag is the last property the factory assigns, so its notifications
                    // are the last raised while an instance is built.
                    _SurveyFlag = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SurveyFlag");
                    OnsurveyFlagChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for SurveyFlag; it is changed only through the property setter above.
        /// </summary>
        private global::System.String _SurveyFlag;
        partial void OnsurveyFlagChanging(global::System.String value);
        partial void OnsurveyFlagChanged();

        #endregion
    
    
    }
}
