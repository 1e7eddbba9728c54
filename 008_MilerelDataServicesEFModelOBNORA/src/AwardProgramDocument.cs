/*
 * Holds one document requirement row as an Entity Framework entity: its key, the award value it
 * belongs to, a description, a document type code, a required quantity, a required flag and a sort
 * position. The factory assigns every value through the setters, and each setter only sends
 * changing and changed reports and writes when the value actually differs. AwardDocumentId is the
 * key; the remaining columns are nullable, and none of them is validated beyond what SetValidValue
 * does.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// Same serialization and mapping arrangement as the other entities here: binary serialization
    /// uses fields, data contract serialization uses the DataMember properties and keeps
    /// references.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AwardProgramDocument")]
    [DataContractAttribute(IsReference=true)]
    public class AwardProgramDocument : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AwardProgramDocument object.
        /// </summary>
        /// <param name="awardDocumentId">Initial value of the AwardDocumentId property.</param>
        /// <param name="awardId">Initial value of the AwardId property.</param>
        /// <param name="description">Initial value of the Description property.</param>
        /// <param name="documentTypeCode">Initial value of the DocumentTypeCode property.</param>
        /// <param name="quantityRequired">Initial value of the QuantityRequired property.</param>
        /// <param name="requiredFlag">Initial value of the RequiredFlag property.</param>
        /// <param name="sortOrder">Initial value of the SortOrder property.</param>
        public static AwardProgramDocument CreateAwardProgramDocument(global::System.Int64 awardDocumentId, global::System.Int64 awardId, global::System.String description, global::System.String documentTypeCode, global::System.Int32 quantityRequired, global::System.Boolean requiredFlag, global::System.Int32 sortOrder)
        {
            // QuantityRequired, RequiredFlag and SortOrder come from non-nullable parameters, so a
            // factory-built instance never has them null; for example, requiredFlag false stores
            // false, not null.
            AwardProgramDocument awardProgramDocument = new AwardProgramDocument();
            awardProgramDocument.AwardDocumentId = awardDocumentId;
            awardProgramDocument.AwardId = awardId;
            awardProgramDocument.Description = description;
            awardProgramDocument.DocumentTypeCode = documentTypeCode;
            awardProgramDocument.QuantityRequired = quantityRequired;
            awardProgramDocument.RequiredFlag = requiredFlag;
            awardProgramDocument.SortOrder = sortOrder;
            return awardProgramDocument;
        }

        #endregion
        #region Simple Properties
        
        /// <summary>
        /// Key column; its value appears as the nullable AwardDocumentId in AwardNomineeDocument.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 AwardDocumentId
        {
            get
            {
                return _AwardDocumentId;
            }
            set
            {
                if (_AwardDocumentId != value)
                {
                    ReportPropertyChanging("AwardDocumentId");
                    _AwardDocumentId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardDocumentId");
                }
            }
        }
        private global::System.Int64 _AwardDocumentId;
        
        /// <summary>
        /// Nullable long holding the award value; it is not the key of this entity.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> AwardId
        {
            get
            {
                return _AwardId;
            }
            set
            {
                if (_AwardId != value)
                {
                    ReportPropertyChanging("AwardId");
                    _AwardId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardId");
                }
            }
        }
        private Nullable<global::System.Int64> _AwardId;
        
        /// <summary>
        /// Stored as given; null is accepted because the nullable flag passed to SetValidValue is
        /// true.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
        
        /// <summary>
        /// Free string code; nothing in this class checks it against the DocumentTypeCode held in
        /// AwardNomineeDocument or any other list.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String DocumentTypeCode
        {
            get
            {
                return _DocumentTypeCode;
            }
            set
            {
                if (_DocumentTypeCode != value)
                {
                    ReportPropertyChanging("DocumentTypeCode");
                    _DocumentTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DocumentTypeCode");
                }
            }
        }
        private global::System.String _DocumentTypeCode;
        
        /// <summary>
        /// Nullable int with no range check, so 0 or a negative number is stored as given.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> QuantityRequired
        {
            get
            {
                return _QuantityRequired;
            }
            set
            {
                // Setting the quantity to the value it already holds, for example 2 to 2, sends no
                // reports; 2 to null does.
                if (_QuantityRequired != value)
                {
                    ReportPropertyChanging("QuantityRequired");
                    _QuantityRequired = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("QuantityRequired");
                }
            }
        }
        private Nullable<global::System.Int32> _QuantityRequired;
        
        /// <summary>
        /// Nullable bool, so it can be true, false or unset; the class does not tie it to
        /// QuantityRequired.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> RequiredFlag
        {
            get
            {
                return _RequiredFlag;
            }
            set
            {
                if (_RequiredFlag != value)
                {
                    ReportPropertyChanging("RequiredFlag");
                    _RequiredFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RequiredFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _RequiredFlag;
        
        /// <summary>
        /// Nullable int position; nothing here keeps positions unique across rows.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SortOrder
        {
            get
            {
                return _SortOrder;
            }
            set
            {
                if (_SortOrder != value)
                {
                    ReportPropertyChanging("SortOrder");
                    _SortOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SortOrder");
                }
            }
        }
        /// <summary>
        /// Backing field for SortOrder; binary serialization stores it directly.
        /// </summary>
        private Nullable<global::System.Int32> _SortOrder;

        #endregion

    
    }
}
