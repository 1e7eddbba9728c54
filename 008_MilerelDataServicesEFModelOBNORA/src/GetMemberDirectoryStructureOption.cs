/*
 * Defines an Entity Framework entity for one option of a GetMemberDirectoryStructureField, holding
 * an OptionName and an OptionValue string. Its Options property is the single parent field: the
 * other end of the relationship whose first end is the field's Options collection, so a change
 * made at one end shows at the other. String setters write only when the value changes and
 * surround each write with the base class's change-reporting calls. XML and SOAP serialization
 * skip the parent, so options appear only nested under their field.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberDirectoryStructureOption")]
    [DataContractAttribute(IsReference=true)]
    public class GetMemberDirectoryStructureOption : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberDirectoryStructureOption object.
        /// </summary>
        public static GetMemberDirectoryStructureOption CreateGetMemberDirectoryStructureOption(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OptionName, global::System.String OptionValue)
        {
            // Values go through the setters, so change reporting runs for each non-null argument.
            // Null arguments leave the fresh fields at null without any validation call.
            GetMemberDirectoryStructureOption getMemberDirectoryStructureOption = new GetMemberDirectoryStructureOption();
            getMemberDirectoryStructureOption.InternalKey = InternalKey;
            getMemberDirectoryStructureOption.NavigationKey = NavigationKey;
            getMemberDirectoryStructureOption.OptionName = OptionName;
            getMemberDirectoryStructureOption.OptionValue = OptionValue;
            return getMemberDirectoryStructureOption;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// This is the entity key and is non-nullable in the model. Options that share an
        /// InternalKey cannot be attached as separate entities in one context.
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
                    // Passing false makes SetValidValue throw a ConstraintException for null,
                    // leaving the previous key in place.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// NavigationKey is optional and stored as given.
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
        /// OptionName is an optional string, with no check that it is unique among the parent
        /// field's options.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OptionName
        {
            get
            {
                return _OptionName;
            }
            set
            {
                if (_OptionName != value)
                {
                    ReportPropertyChanging("OptionName");
                    _OptionName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OptionName");
                }
            }
        }
        private global::System.String _OptionName;
    
        /// <summary>
        /// OptionValue is kept exactly as assigned, null included; no conversion to other types
        /// happens here.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OptionValue
        {
            get
            {
                return _OptionValue;
            }
            set
            {
                if (_OptionValue != value)
                {
                    // The changing call runs before the write and the changed call after it, the
                    // same order as every other setter in these entities.
                    ReportPropertyChanging("OptionValue");
                    _OptionValue = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OptionValue");
                }
            }
        }
        private global::System.String _OptionValue;

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// Despite its plural name, this is the single parent GetMemberDirectoryStructureField. The
        /// getter returns null when no field is related or loaded, and setting it moves this option
        /// to another field's Options collection.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberDirectoryStructureFieldOptionsToGetMemberDirectoryStructureOption", "GetMemberDirectoryStructureField")]
        public GetMemberDirectoryStructureField Options
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryStructureField>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryStructureFieldOptionsToGetMemberDirectoryStructureOption", "GetMemberDirectoryStructureField").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryStructureField>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryStructureFieldOptionsToGetMemberDirectoryStructureOption", "GetMemberDirectoryStructureField").Value = value;
            }
        }
        /// <summary>
        /// Exposes the raw EntityReference to the parent field, for loading it or reading its key;
        /// Browsable(false) hides it from designers.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMemberDirectoryStructureField> OptionsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryStructureField>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryStructureFieldOptionsToGetMemberDirectoryStructureOption", "GetMemberDirectoryStructureField");
            }
            set
            {
                // Null is ignored. A non-null reference, such as one created by a deserializer, is
                // bound to this option through InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberDirectoryStructureField>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryStructureFieldOptionsToGetMemberDirectoryStructureOption", "GetMemberDirectoryStructureField", value);
                }
            }
        }

        #endregion
    }
}
