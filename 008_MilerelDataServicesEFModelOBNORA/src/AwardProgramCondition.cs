/*
 * Holds one condition row as an Entity Framework entity: its own key, the award value it refers
 * to, a description, a type code and a sort position. The factory builds an instance and passes
 * every value through the setters. Each setter sends changing and changed reports around its write
 * only when the new value differs from the stored one. AwardConditionId is the only key column.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// IsReference=true keeps shared references intact under data contract serialization;
    /// Serializable stores the backing fields for binary serialization.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AwardProgramCondition")]
    public class AwardProgramCondition : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AwardProgramCondition object.
        /// </summary>
        /// <param name="awardConditionId">Initial value of the AwardConditionId property.</param>
        /// <param name="awardId">Initial value of the AwardId property.</param>
        /// <param name="description">Initial value of the Description property.</param>
        /// <param name="conditionTypeCode">Initial value of the ConditionTypeCode property.</param>
        /// <param name="sortOrder">Initial value of the SortOrder property.</param>
        public static AwardProgramCondition CreateAwardProgramCondition(global::System.Int64 awardConditionId, global::System.Int64 awardId, global::System.String description, global::System.String conditionTypeCode, global::System.Int32 sortOrder)
        {
            // The sortOrder parameter is a plain int, so the factory always stores a number in
            // SortOrder; a value of 0 is reported because null differs from 0.
            AwardProgramCondition awardProgramCondition = new AwardProgramCondition();
            awardProgramCondition.AwardConditionId = awardConditionId;
            awardProgramCondition.AwardId = awardId;
            awardProgramCondition.Description = description;
            awardProgramCondition.ConditionTypeCode = conditionTypeCode;
            awardProgramCondition.SortOrder = sortOrder;
            return awardProgramCondition;
        }

        #endregion
        #region Simple Properties
        
        /// <summary>
        /// Key column: a non-nullable long marked EntityKeyProperty=true, starting at 0 on a new
        /// instance.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 AwardConditionId
        {
            get
            {
                return _AwardConditionId;
            }
            set
            {
                // Assigning the value already held, for example 7 twice in a row, sends reports
                // only the first time.
                if (_AwardConditionId != value)
                {
                    ReportPropertyChanging("AwardConditionId");
                    _AwardConditionId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardConditionId");
                }
            }
        }
        private global::System.Int64 _AwardConditionId;
        
        /// <summary>
        /// Nullable long; the class does not check that the value matches any AwardId key
        /// elsewhere.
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
        /// Free text stored as given; null is allowed because SetValidValue receives true.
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
        /// Stored as a nullable string without any check against allowed codes.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ConditionTypeCode
        {
            get
            {
                return _ConditionTypeCode;
            }
            set
            {
                if (_ConditionTypeCode != value)
                {
                    ReportPropertyChanging("ConditionTypeCode");
                    _ConditionTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ConditionTypeCode");
                }
            }
        }
        private global::System.String _ConditionTypeCode;
        
        /// <summary>
        /// Nullable int, so a condition can have no position; the class applies no ordering itself.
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
                // Lifted comparison: changing from 3 to null, or from null to 3, counts as a
                // change and is reported.
                if (_SortOrder != value)
                {
                    ReportPropertyChanging("SortOrder");
                    _SortOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SortOrder");
                }
            }
        }
        /// <summary>
        /// Backing field for SortOrder; it starts null on a new instance until the factory or a
        /// caller sets it.
        /// </summary>
        private Nullable<global::System.Int32> _SortOrder;

        #endregion

    
    }
}
