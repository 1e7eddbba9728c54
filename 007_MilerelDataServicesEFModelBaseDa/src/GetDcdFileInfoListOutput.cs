/*
 * Response object for the file-record search: a keyed EF entity with a success flag and a related
 * collection of DcdFileInfo entities. The scalar setters use the same compare, notify,
 * SetValidValue, notify pattern as the other data-model types. FileInfos is held by the entity's
 * RelationshipManager under a named relationship rather than in a field. It carries no total
 * count, so the count of results is the size of FileInfos.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetDcdFileInfoListOutput")]
    public class GetDcdFileInfoListOutput : BusinessEntity
    {
        /// <summary>
        /// Sets only the key, navigation key and result flag. Because operationResult is passed as
        /// a plain Boolean over a null field, it is always stored, so false is kept as false, not
        /// null.
        /// </summary>
        public static GetDcdFileInfoListOutput CreateGetDcdFileInfoListOutput(string InternalKey, string NavigationKey, global::System.Boolean operationResult)
        {
            GetDcdFileInfoListOutput getDcdFileInfoListOutput = new GetDcdFileInfoListOutput();
            getDcdFileInfoListOutput.InternalKey = InternalKey;
            getDcdFileInfoListOutput.NavigationKey = NavigationKey;
            getDcdFileInfoListOutput.operationResult = operationResult;
            return getDcdFileInfoListOutput;
        }
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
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
        private string _InternalKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
        private string _NavigationKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? operationResult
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
        private global::System.Boolean? _operationResult;

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// XmlSerializer writes a FileInfos element containing one DcdFileInfo element per item.
        /// SoapIgnore leaves the list out of SOAP-encoded output, while DataMember keeps it for
        /// data contracts.
        /// </summary>
        [XmlArray("FileInfos")]
        [XmlArrayItem(ElementName="DcdFileInfo", Type=typeof(DcdFileInfo))]
        [DataMemberAttribute()]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetDcdFileInfoListOutputFileInfosToDcdFileInfo", "DcdFileInfo")]
        public EntityCollection<DcdFileInfo> FileInfos
        {
            get
            {
                // Reads the collection that the relationship manager owns under this relationship
                // name and role, so the strings must match the model's association.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<DcdFileInfo>("Milerel.DataServices.EF.Model.Base.DataModel.GetDcdFileInfoListOutputFileInfosToDcdFileInfo", "DcdFileInfo");
            }
            set
            {
                // Null assignments are ignored and the current collection is kept. Any other
                // collection is attached through InitializeRelatedCollection under the same names
                // as the getter.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<DcdFileInfo>("Milerel.DataServices.EF.Model.Base.DataModel.GetDcdFileInfoListOutputFileInfosToDcdFileInfo", "DcdFileInfo", value);
                }
            }
        }

        #endregion
    }
}
