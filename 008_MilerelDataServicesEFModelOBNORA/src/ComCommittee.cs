/*
 * Defines an Entity Framework entity class for one committee membership row, keyed by
 * CommitteeMemberId, with each mapped column exposed as a property backed by a private field. Each
 * setter compares the incoming value with its field. Only when they differ does it wrap the
 * assignment in ReportPropertyChanging and ReportPropertyChanged, so change tracking sees the old
 * and new values. The static factory builds a new instance and passes every argument through those
 * same setters. DataContract, DataMember and Serializable let the entity travel through data
 * contract or binary serialization.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	/// <summary>
	/// IsReference=true makes the data contract serializer keep object identity, so an instance
	/// reached twice in one graph is written once and referenced after that rather than duplicated.
	/// </summary>
	[DataContract(IsReference=true), Serializable, EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ComCommittee")]
	public class ComCommittee : BusinessEntity
	{
		/// <summary>
		/// Builds an entity in memory by calling each public setter in turn; nothing is attached to
		/// a context or saved here. The DateTime and int parameters are non-nullable, so the
		/// matching nullable properties always come out with a value, and a caller wanting null
		/// must set the property afterwards.
		/// </summary>
		public static ComCommittee CreateComCommittee(string EntityGUID, long CommitteeMemberId, string AddedBy, string ChangedBy, global::System.DateTime AddedOn, global::System.DateTime BeginDate, global::System.DateTime ChangedOn, string Comments, string CommitteeMasterCustomer, int CommitteeSubCustomer, global::System.DateTime EndDate, string MemberMasterCustomer, int MemberSubCustomer, string ParticipationStatusCode, string PositionCode, string PositionSubcode, string RepresentingMasterCustomer, int RepresentingSubCustomer, string VotingStatusCode)
		{
			ComCommittee comCommittee = new ComCommittee();
			// Going through the setter rather than the field means the nullability check and
			// change notifications run during construction too.
			comCommittee.EntityGUID = EntityGUID;
			comCommittee.CommitteeMemberId = CommitteeMemberId;
			comCommittee.AddedBy = AddedBy;
			comCommittee.ChangedBy = ChangedBy;
			comCommittee.AddedOn = AddedOn;
			comCommittee.BeginDate = BeginDate;
			comCommittee.ChangedOn = ChangedOn;
			comCommittee.Comments = Comments;
			comCommittee.CommitteeMasterCustomer = CommitteeMasterCustomer;
			comCommittee.CommitteeSubCustomer = CommitteeSubCustomer;
			comCommittee.EndDate = EndDate;
			comCommittee.MemberMasterCustomer = MemberMasterCustomer;
			comCommittee.MemberSubCustomer = MemberSubCustomer;
			comCommittee.ParticipationStatusCode = ParticipationStatusCode;
			comCommittee.PositionCode = PositionCode;
			comCommittee.PositionSubcode = PositionSubcode;
			comCommittee.RepresentingMasterCustomer = RepresentingMasterCustomer;
			comCommittee.RepresentingSubCustomer = RepresentingSubCustomer;
			comCommittee.VotingStatusCode = VotingStatusCode;
			return comCommittee;
		}

		/// <summary>
		/// EntityKeyProperty=false and IsNullable=true describe the column to the model metadata,
		/// and the setter's SetValidValue call passes true to match, allowing null.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true), DataMember]
		public string EntityGUID
		{
			get
			{
				return _EntityGUID;
			}
			set
			{
				// String != compares content, not reference, so assigning an equal string held in
				// another instance, for example "abc" again, skips the notifications and leaves
				// the entity unmodified.
				if (_EntityGUID != value)
				{
					// Changing is reported before the field is overwritten so the tracker can
					// capture the value still in the field as the original, then Changed follows
					// once the new value is in place.
					ReportPropertyChanging("EntityGUID");
					// With the nullable flag true, SetValidValue returns null unchanged instead of
					// throwing; a false flag would reject null with a ConstraintException.
					_EntityGUID = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("EntityGUID");
				}
			}
		}
		private string _EntityGUID;
	
		/// <summary>
		/// The only member marked as entity key and non-nullable; it identifies the row to the
		/// object context, so altering it on an entity already attached is subject to the context's
		/// rules for key members.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=true, IsNullable=false), DataMember]
		public long CommitteeMemberId
		{
			get
			{
				return _CommitteeMemberId;
			}
			set
			{
				if (_CommitteeMemberId != value)
				{
					ReportPropertyChanging("CommitteeMemberId");
					// The long overload performs no range check, so zero and negative numbers
					// reach the field as given.
					_CommitteeMemberId = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("CommitteeMemberId");
				}
			}
		}
		private long _CommitteeMemberId;
	
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true), DataMember]
		public string AddedBy
		{
			get
			{
				return _AddedBy;
			}
			set
			{
				if (_AddedBy != value)
				{
					ReportPropertyChanging("AddedBy");
					_AddedBy = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("AddedBy");
				}
			}
		}
		private string _AddedBy;
	
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true), DataMember]
		public string ChangedBy
		{
			get
			{
				return _ChangedBy;
			}
			set
			{
				if (_ChangedBy != value)
				{
					ReportPropertyChanging("ChangedBy");
					_ChangedBy = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ChangedBy");
				}
			}
		}
		private string _ChangedBy;
	
		/// <summary>
		/// Unlike the factory parameter, this property accepts null, so a row loaded with no
		/// timestamp can be represented.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true), DataMember]
		public global::System.DateTime? AddedOn
		{
			get
			{
				return _AddedOn;
			}
			set
			{
				// Lifted != on nullables treats null and a value as different and compares values
				// only when both exist: going from null to a date fires the events, while
				// assigning the same date twice does not.
				if (_AddedOn != value)
				{
					ReportPropertyChanging("AddedOn");
					_AddedOn = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("AddedOn");
				}
			}
		}
		private global::System.DateTime? _AddedOn;
	
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true), DataMember]
		public global::System.DateTime? BeginDate
		{
			get
			{
				return _BeginDate;
			}
			set
			{
				if (_BeginDate != value)
				{
					ReportPropertyChanging("BeginDate");
					_BeginDate = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("BeginDate");
				}
			}
		}
		private global::System.DateTime? _BeginDate;
	
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true), DataMember]
		public global::System.DateTime? ChangedOn
		{
			get
			{
				return _ChangedOn;
			}
			set
			{
				if (_ChangedOn != value)
				{
					ReportPropertyChanging("ChangedOn");
					_ChangedOn = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("ChangedOn");
				}
			}
		}
		private global::System.DateTime? _ChangedOn;
	
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true), DataMember]
		public string Comments
		{
			get
			{
				return _Comments;
			}
			set
			{
				if (_Comments != value)
				{
					ReportPropertyChanging("Comments");
					_Comments = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Comments");
				}
			}
		}
		private string _Comments;
	
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true), DataMember]
		public string CommitteeMasterCustomer
		{
			get
			{
				return _CommitteeMasterCustomer;
			}
			set
			{
				if (_CommitteeMasterCustomer != value)
				{
					ReportPropertyChanging("CommitteeMasterCustomer");
					_CommitteeMasterCustomer = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("CommitteeMasterCustomer");
				}
			}
		}
		private string _CommitteeMasterCustomer;
	
		/// <summary>
		/// Sub-customer numbers are nullable ints here even though the factory takes a plain int,
		/// so a loaded row may carry null where a freshly created one cannot.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true), DataMember]
		public int? CommitteeSubCustomer
		{
			get
			{
				return _CommitteeSubCustomer;
			}
			set
			{
				if (_CommitteeSubCustomer != value)
				{
					ReportPropertyChanging("CommitteeSubCustomer");
					_CommitteeSubCustomer = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("CommitteeSubCustomer");
				}
			}
		}
		private int? _CommitteeSubCustomer;
	
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true), DataMember]
		public global::System.DateTime? EndDate
		{
			get
			{
				return _EndDate;
			}
			set
			{
				if (_EndDate != value)
				{
					ReportPropertyChanging("EndDate");
					_EndDate = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("EndDate");
				}
			}
		}
		private global::System.DateTime? _EndDate;
	
		/// <summary>
		/// Member, committee and representing parties are each described by a master string plus a
		/// nullable sub number, held in separate properties with no link between them in this
		/// class; setting one half leaves the other untouched.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true), DataMember]
		public string MemberMasterCustomer
		{
			get
			{
				return _MemberMasterCustomer;
			}
			set
			{
				if (_MemberMasterCustomer != value)
				{
					ReportPropertyChanging("MemberMasterCustomer");
					_MemberMasterCustomer = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("MemberMasterCustomer");
				}
			}
		}
		private string _MemberMasterCustomer;
	
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true), DataMember]
		public int? MemberSubCustomer
		{
			get
			{
				return _MemberSubCustomer;
			}
			set
			{
				if (_MemberSubCustomer != value)
				{
					ReportPropertyChanging("MemberSubCustomer");
					_MemberSubCustomer = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("MemberSubCustomer");
				}
			}
		}
		private int? _MemberSubCustomer;
	
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true), DataMember]
		public string ParticipationStatusCode
		{
			get
			{
				return _ParticipationStatusCode;
			}
			set
			{
				if (_ParticipationStatusCode != value)
				{
					ReportPropertyChanging("ParticipationStatusCode");
					_ParticipationStatusCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("ParticipationStatusCode");
				}
			}
		}
		private string _ParticipationStatusCode;
	
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true), DataMember]
		public string PositionCode
		{
			get
			{
				return _PositionCode;
			}
			set
			{
				if (_PositionCode != value)
				{
					ReportPropertyChanging("PositionCode");
					_PositionCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("PositionCode");
				}
			}
		}
		private string _PositionCode;
	
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true), DataMember]
		public string PositionSubcode
		{
			get
			{
				return _PositionSubcode;
			}
			set
			{
				if (_PositionSubcode != value)
				{
					ReportPropertyChanging("PositionSubcode");
					_PositionSubcode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("PositionSubcode");
				}
			}
		}
		private string _PositionSubcode;
	
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true), DataMember]
		public string RepresentingMasterCustomer
		{
			get
			{
				return _RepresentingMasterCustomer;
			}
			set
			{
				if (_RepresentingMasterCustomer != value)
				{
					ReportPropertyChanging("RepresentingMasterCustomer");
					_RepresentingMasterCustomer = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("RepresentingMasterCustomer");
				}
			}
		}
		private string _RepresentingMasterCustomer;
	
		/// <summary>
		/// Same nullable-int pattern as the other sub-customer properties; clearing it to null
		/// raises the change events only if a value was stored before.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true), DataMember]
		public int? RepresentingSubCustomer
		{
			get
			{
				return _RepresentingSubCustomer;
			}
			set
			{
				if (_RepresentingSubCustomer != value)
				{
					ReportPropertyChanging("RepresentingSubCustomer");
					_RepresentingSubCustomer = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("RepresentingSubCustomer");
				}
			}
		}
		private int? _RepresentingSubCustomer;
	
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true), DataMember]
		public string VotingStatusCode
		{
			get
			{
				return _VotingStatusCode;
			}
			set
			{
				// Setting the field to the value already stored raises nothing, so repeated
				// assignments from a mapping layer do not by themselves mark the entity modified.
				if (_VotingStatusCode != value)
				{
					ReportPropertyChanging("VotingStatusCode");
					_VotingStatusCode = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("VotingStatusCode");
				}
			}
		}
		/// <summary>
		/// Binary serialization under Serializable writes fields such as this one, while DataMember
		/// on the properties drives data contract serialization, so the two paths read different
		/// members of the same state.
		/// </summary>
		private string _VotingStatusCode;
	}
}
