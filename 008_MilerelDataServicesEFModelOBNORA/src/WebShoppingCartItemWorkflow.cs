/*
 * Holds one row that links a web shopping cart item to a workflow, stored as an entity object with
 * Entity Framework mapping and data contract attributes. The entity key is composite, made of the
 * row id, the workflow id and name, and the cart item id. Four audit properties and ConcurrencyId
 * are nullable. The factory sets every property through its setter, and each setter writes and
 * reports a change only when the new value differs from the stored one.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebShoppingCartItemWorkflow")]
	[Serializable()]
	[System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	public class WebShoppingCartItemWorkflow : Milerel.DataServices.Common.Interfaces.BusinessEntity
	{
		/// <summary>
		/// The dates and ConcurrencyId are passed as non-nullable values and widened to their
		/// nullable properties, so an instance built here never has them null. A null WorkflowId or
		/// WorkflowName throws while the object is still half-filled. Passing 0 for either long
		/// key, or null for AddedBy or ChangedBy, matches the default field value, so that setter
		/// raises no reports.
		/// </summary>
		public static WebShoppingCartItemWorkflow CreateWebShoppingCartItemWorkflow(long WebShoppingCartItemWorkflowId, string WorkflowId, string WorkflowName, long WebShoppingCartItemId, string AddedBy, global::System.DateTime AddedOn, string ChangedBy, global::System.DateTime ChangedOn, long ConcurrencyId)
		{
			Milerel.DataServices.EF.Model.OBNORA.DataModel.WebShoppingCartItemWorkflow webShoppingCartItemWorkflow = new Milerel.DataServices.EF.Model.OBNORA.DataModel.WebShoppingCartItemWorkflow();
			webShoppingCartItemWorkflow.WebShoppingCartItemWorkflowId = WebShoppingCartItemWorkflowId;
			webShoppingCartItemWorkflow.WorkflowId = WorkflowId;
			webShoppingCartItemWorkflow.WorkflowName = WorkflowName;
			webShoppingCartItemWorkflow.WebShoppingCartItemId = WebShoppingCartItemId;
			webShoppingCartItemWorkflow.AddedBy = AddedBy;
			webShoppingCartItemWorkflow.AddedOn = AddedOn;
			webShoppingCartItemWorkflow.ChangedBy = ChangedBy;
			webShoppingCartItemWorkflow.ChangedOn = ChangedOn;
			webShoppingCartItemWorkflow.ConcurrencyId = ConcurrencyId;
			return webShoppingCartItemWorkflow;
		}

		/// <summary>
		/// This key is numeric and cannot be null, so SetValidValue does no null check here; any
		/// long value is stored, including 0 or a negative number.
		/// </summary>
		private long _WebShoppingCartItemWorkflowId;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		public long WebShoppingCartItemWorkflowId
		{
			get
			{
				return _WebShoppingCartItemWorkflowId;
			}
			set
			{
				if (_WebShoppingCartItemWorkflowId != value)
				{
					this.ReportPropertyChanging("WebShoppingCartItemWorkflowId");
					_WebShoppingCartItemWorkflowId = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("WebShoppingCartItemWorkflowId");
				}
			}
		}
		private string _WorkflowId;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		public string WorkflowId
		{
			get
			{
				return _WorkflowId;
			}
			set
			{
				// String != compares contents, not references, so assigning an equal string held
				// in a different instance raises no reports.
				if (_WorkflowId != value)
				{
					this.ReportPropertyChanging("WorkflowId");
					// Passing false makes a null workflow id throw a ConstraintException before
					// the field changes, because this property is part of the key.
					_WorkflowId = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("WorkflowId");
				}
			}
		}
		private string _WorkflowName;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		public string WorkflowName
		{
			get
			{
				return _WorkflowName;
			}
			set
			{
				if (_WorkflowName != value)
				{
					this.ReportPropertyChanging("WorkflowName");
					_WorkflowName = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("WorkflowName");
				}
			}
		}
		/// <summary>
		/// Both long key properties are part of the same composite key, so two rows may share a
		/// cart item id as long as another key part differs.
		/// </summary>
		private long _WebShoppingCartItemId;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		public long WebShoppingCartItemId
		{
			get
			{
				return _WebShoppingCartItemId;
			}
			set
			{
				if (_WebShoppingCartItemId != value)
				{
					this.ReportPropertyChanging("WebShoppingCartItemId");
					_WebShoppingCartItemId = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("WebShoppingCartItemId");
				}
			}
		}
		/// <summary>
		/// AddedBy, AddedOn, ChangedBy and ChangedOn are not part of the key and accept null.
		/// Nothing in this class fills them automatically, so they hold only what callers assign.
		/// </summary>
		private string _AddedBy;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
					this.ReportPropertyChanging("AddedBy");
					_AddedBy = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("AddedBy");
				}
			}
		}
		private Nullable<global::System.DateTime> _AddedOn;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public Nullable<global::System.DateTime> AddedOn
		{
			get
			{
				return _AddedOn;
			}
			set
			{
				// Two null dates compare equal, while null against any DateTime compares unequal.
				// Clearing a set date therefore raises both reports, but clearing an already null
				// one raises neither.
				if (_AddedOn != value)
				{
					this.ReportPropertyChanging("AddedOn");
					_AddedOn = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("AddedOn");
				}
			}
		}
		private string _ChangedBy;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
					this.ReportPropertyChanging("ChangedBy");
					_ChangedBy = StructuralObject.SetValidValue(value, true);
					this.ReportPropertyChanged("ChangedBy");
				}
			}
		}
		private Nullable<global::System.DateTime> _ChangedOn;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public Nullable<global::System.DateTime> ChangedOn
		{
			get
			{
				return _ChangedOn;
			}
			set
			{
				if (_ChangedOn != value)
				{
					this.ReportPropertyChanging("ChangedOn");
					_ChangedOn = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("ChangedOn");
				}
			}
		}
		/// <summary>
		/// ConcurrencyId is an ordinary nullable long here. No setter in this class increments it
		/// or compares it on save.
		/// </summary>
		private Nullable<long> _ConcurrencyId;
		[DataMemberAttribute()]
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		public Nullable<long> ConcurrencyId
		{
			get
			{
				return _ConcurrencyId;
			}
			set
			{
				if (_ConcurrencyId != value)
				{
					this.ReportPropertyChanging("ConcurrencyId");
					_ConcurrencyId = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("ConcurrencyId");
				}
			}
		}
	}
}
