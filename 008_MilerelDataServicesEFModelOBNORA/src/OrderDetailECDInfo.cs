/*
 * Defines the download record for an order line as an Entity Framework entity, serializable for
 * both binary and WCF data-contract use. The factory creates an instance and assigns each argument
 * through the public setters, so each initial value goes through the same compare,
 * report-changing, validate, report-changed sequence that later edits use. OrderNumber, a decimal
 * OrderLineNumber and FileId form the composite entity key, and OrderNumber is the only string
 * that refuses null.
 */
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel 
{
	[System.Serializable]
	[EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OrderDetailECDInfo")]
	[DataContract(IsReference=true)]
	public class OrderDetailECDInfo : Milerel.DataServices.Common.Interfaces.BusinessEntity  
	{
		#region Factory

		/// <summary>
		/// Assigns all ten properties through their setters; a null OrderNumber throws a
		/// ConstraintException from SetValidValue. DownloadsCount, StatusDate and
		/// PurchasedDownloadsCount arrive as non-nullable types, so an instance created here never
		/// starts with null in them.
		/// </summary>
		public static OrderDetailECDInfo CreateOrderDetailECDInfo(string EntityGUID, string OrderNumber, decimal OrderLineNumber, long FileId, string AddedBy, string ChangedBy, long DownloadsCount, System.DateTime StatusDate, string Status, long PurchasedDownloadsCount)
        {
			OrderDetailECDInfo orderdetailecdinfo = new OrderDetailECDInfo();
			orderdetailecdinfo.EntityGUID = EntityGUID;
			orderdetailecdinfo.OrderNumber = OrderNumber;
			orderdetailecdinfo.OrderLineNumber = OrderLineNumber;
			orderdetailecdinfo.FileId = FileId;
			orderdetailecdinfo.AddedBy = AddedBy;
			orderdetailecdinfo.ChangedBy = ChangedBy;
			orderdetailecdinfo.DownloadsCount = DownloadsCount;
			orderdetailecdinfo.StatusDate = StatusDate;
			orderdetailecdinfo.Status = Status;
			orderdetailecdinfo.PurchasedDownloadsCount = PurchasedDownloadsCount;			return orderdetailecdinfo;
        }
        #endregion
        #region Primitive Properties

		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public string EntityGUID
		{
			get
			{
				return  _EntityGUID;
			}
			set
			{
				if (_EntityGUID != value)
				{
					ReportPropertyChanging("EntityGUID");
					_EntityGUID = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("EntityGUID");
				}
			}
		}
		private string _EntityGUID;

		[EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
		[DataMember()]
		public string OrderNumber
		{
			get
			{
				return  _OrderNumber;
			}
			set
			{
				if (_OrderNumber != value)
				{
					ReportPropertyChanging("OrderNumber");
					_OrderNumber = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("OrderNumber");
				}
			}
		}
		private string _OrderNumber;

		/// <summary>
		/// Unlike the badge entity's int line number, this key member is a decimal, so the same
		/// order line is represented with a different type here.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
		[DataMember()]
		public decimal OrderLineNumber
		{
			get
			{
				return  _OrderLineNumber;
			}
			set
			{
				if (_OrderLineNumber != value)
				{
					ReportPropertyChanging("OrderLineNumber");
					_OrderLineNumber = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("OrderLineNumber");
				}
			}
		}
		private decimal _OrderLineNumber;

		/// <summary>
		/// Third key member; with OrderNumber and OrderLineNumber it separates several file records
		/// on one order line.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
		[DataMember()]
		public long FileId
		{
			get
			{
				return  _FileId;
			}
			set
			{
				if (_FileId != value)
				{
					ReportPropertyChanging("FileId");
					_FileId = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("FileId");
				}
			}
		}
		private long _FileId;

		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public string AddedBy
		{
			get
			{
				return  _AddedBy;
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

		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public string ChangedBy
		{
			get
			{
				return  _ChangedBy;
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
		/// Nullable count; assigning 0 to a field holding null is a change, because the lifted !=
		/// does not treat null as zero.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public long? DownloadsCount
		{
			get
			{
				return  _DownloadsCount;
			}
			set
			{
				if (_DownloadsCount != value)
				{
					ReportPropertyChanging("DownloadsCount");
					_DownloadsCount = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("DownloadsCount");
				}
			}
		}
		private long? _DownloadsCount;

		/// <summary>
		/// Nullable timestamp; SetValidValue returns DateTime values unchanged, so the Kind and
		/// precision of the assigned value are kept as given.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public System.DateTime? StatusDate
		{
			get
			{
				return  _StatusDate;
			}
			set
			{
				if (_StatusDate != value)
				{
					ReportPropertyChanging("StatusDate");
					_StatusDate = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("StatusDate");
				}
			}
		}
		private System.DateTime? _StatusDate;

		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public string Status
		{
			get
			{
				return  _Status;
			}
			set
			{
				if (_Status != value)
				{
					ReportPropertyChanging("Status");
					_Status = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("Status");
				}
			}
		}
		private string _Status;

		/// <summary>
		/// Paired with DownloadsCount, but nothing in this class compares the two values or keeps
		/// one within the other.
		/// </summary>
		[EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public long? PurchasedDownloadsCount
		{
			get
			{
				return  _PurchasedDownloadsCount;
			}
			set
			{
				if (_PurchasedDownloadsCount != value)
				{
					ReportPropertyChanging("PurchasedDownloadsCount");
					_PurchasedDownloadsCount = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("PurchasedDownloadsCount");
				}
			}
		}
		private long? _PurchasedDownloadsCount;
		#endregion

    }
}
