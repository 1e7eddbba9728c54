/*
 * Holds one sponsor row as an Entity Framework entity: its key, a customer identifier made of a
 * string part and an int part, a display label and the award value it belongs to. The factory
 * assigns each value through the setters, and every setter compares, reports the change, writes
 * and reports again only when the value differs. AwardSponsorId is the only key column.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// Serializable and the data contract attributes let the instance travel through both binary
    /// and data contract serialization; the Edm attribute maps it to the AwardProgramSponsor type.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AwardProgramSponsor")]
    public class AwardProgramSponsor : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AwardProgramSponsor object.
        /// </summary>
        /// <param name="awardSponsorId">Initial value of the AwardSponsorId property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="sponsorLabelName">Initial value of the SponsorLabelName property.</param>
        /// <param name="awardId">Initial value of the AwardId property.</param>
        public static AwardProgramSponsor CreateAwardProgramSponsor(global::System.Int64 awardSponsorId, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.String sponsorLabelName, global::System.Int64 awardId)
        {
            // subCustomerId is a plain int, so the factory always stores a number in SubCustomerId
            // even though the property is nullable.
            AwardProgramSponsor awardProgramSponsor = new AwardProgramSponsor();
            awardProgramSponsor.AwardSponsorId = awardSponsorId;
            awardProgramSponsor.MasterCustomerId = masterCustomerId;
            awardProgramSponsor.SubCustomerId = subCustomerId;
            awardProgramSponsor.SponsorLabelName = sponsorLabelName;
            awardProgramSponsor.AwardId = awardId;
            return awardProgramSponsor;
        }

        #endregion
        #region Simple Properties
        
        /// <summary>
        /// Key column: non-nullable long, EntityKeyProperty=true, default 0.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 AwardSponsorId
        {
            get
            {
                return _AwardSponsorId;
            }
            set
            {
                if (_AwardSponsorId != value)
                {
                    ReportPropertyChanging("AwardSponsorId");
                    _AwardSponsorId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardSponsorId");
                }
            }
        }
        private global::System.Int64 _AwardSponsorId;
        
        /// <summary>
        /// First half of the customer pair; stored as a nullable string and not checked against
        /// SubCustomerId.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        
        /// <summary>
        /// Second half of the customer pair; each half has its own setter, so each change sends its
        /// own pair of reports.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Lifted comparison: null to 0 is a change and is reported, while 0 to 0 is not.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
        
        /// <summary>
        /// Label text stored as given; null is accepted.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SponsorLabelName
        {
            get
            {
                return _SponsorLabelName;
            }
            set
            {
                if (_SponsorLabelName != value)
                {
                    ReportPropertyChanging("SponsorLabelName");
                    _SponsorLabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SponsorLabelName");
                }
            }
        }
        private global::System.String _SponsorLabelName;
        
        /// <summary>
        /// Nullable long; the class does not check that it matches an award key elsewhere.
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
        /// <summary>
        /// Backing field for AwardId; it starts null until assigned.
        /// </summary>
        private Nullable<global::System.Int64> _AwardId;

        #endregion

    
    }
}
