#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// Milerel.DataServices.EF.Model.Base.DataModel 
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberDirectorySearchResult")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class GetMemberDirectorySearchResult : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberDirectorySearchResult object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ResultName">Initial value of the ResultName property.</param>
        /// <param name="ResultValue">Initial value of the ResultValue property.</param>
        /// <param name="ResultLabel">Initial value of the ResultLabel property.</param>
        public static GetMemberDirectorySearchResult CreateGetMemberDirectorySearchResult(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ResultName, global::System.String ResultValue, global::System.String ResultLabel)
        {
            GetMemberDirectorySearchResult getMemberDirectorySearchResult = new GetMemberDirectorySearchResult();
            getMemberDirectorySearchResult.InternalKey = InternalKey;
            getMemberDirectorySearchResult.NavigationKey = NavigationKey;
            getMemberDirectorySearchResult.ResultName = ResultName;
            getMemberDirectorySearchResult.ResultValue = ResultValue;
            getMemberDirectorySearchResult.ResultLabel = ResultLabel;
            return getMemberDirectorySearchResult;
        }

        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ResultName
        {
            get
            {
                return this._ResultName;
            }
            set
            {
                if (this._ResultName != value)
                {
                    this.ReportPropertyChanging("ResultName");
                    this._ResultName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ResultName");
                }
            }
        }
        private global::System.String _ResultName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ResultValue
        {
            get
            {
                return this._ResultValue;
            }
            set
            {
                if (this._ResultValue != value)
                {
                    this.ReportPropertyChanging("ResultValue");
                    this._ResultValue = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ResultValue");
                }
            }
        }
        private global::System.String _ResultValue;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ResultLabel
        {
            get
            {
                return this._ResultLabel;
            }
            set
            {
                if (this._ResultLabel != value)
                {
                    this.ReportPropertyChanging("ResultLabel");
                    this._ResultLabel = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ResultLabel");
                }
            }
        }
        private global::System.String _ResultLabel;
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberDirectorySearchRowResultsToGetMemberDirectorySearchResult", "GetMemberDirectorySearchRow")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public GetMemberDirectorySearchRow Results
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectorySearchRow>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchRowResultsToGetMemberDirectorySearchResult", "GetMemberDirectorySearchRow").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectorySearchRow>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchRowResultsToGetMemberDirectorySearchResult", "GetMemberDirectorySearchRow").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<GetMemberDirectorySearchRow> ResultsReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectorySearchRow>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchRowResultsToGetMemberDirectorySearchResult", "GetMemberDirectorySearchRow");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberDirectorySearchRow>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchRowResultsToGetMemberDirectorySearchResult", "GetMemberDirectorySearchRow", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// Milerel.DataServices.EF.Model.Base.DataModel 
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberDirectorySearchRow")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class GetMemberDirectorySearchRow : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberDirectorySearchRow object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OutputQueryString">Initial value of the OutputQueryString property.</param>
        public static GetMemberDirectorySearchRow CreateGetMemberDirectorySearchRow(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OutputQueryString)
        {
            GetMemberDirectorySearchRow getMemberDirectorySearchRow = new GetMemberDirectorySearchRow();
            getMemberDirectorySearchRow.InternalKey = InternalKey;
            getMemberDirectorySearchRow.NavigationKey = NavigationKey;
            getMemberDirectorySearchRow.OutputQueryString = OutputQueryString;
            return getMemberDirectorySearchRow;
        }

        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OutputQueryString
        {
            get
            {
                return this._OutputQueryString;
            }
            set
            {
                if (this._OutputQueryString != value)
                {
                    this.ReportPropertyChanging("OutputQueryString");
                    this._OutputQueryString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OutputQueryString");
                }
            }
        }
        private global::System.String _OutputQueryString;
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberDirectorySearchOutputRowsToGetMemberDirectorySearchRow", "GetMemberDirectorySearchOutput")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public GetMemberDirectorySearchOutput Rows
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectorySearchOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchOutputRowsToGetMemberDirectorySearchRow", "GetMemberDirectorySearchOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectorySearchOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchOutputRowsToGetMemberDirectorySearchRow", "GetMemberDirectorySearchOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<GetMemberDirectorySearchOutput> RowsReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectorySearchOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchOutputRowsToGetMemberDirectorySearchRow", "GetMemberDirectorySearchOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberDirectorySearchOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchOutputRowsToGetMemberDirectorySearchRow", "GetMemberDirectorySearchOutput", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute("Results")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="GetMemberDirectorySearchResult", Type=typeof(GetMemberDirectorySearchResult))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberDirectorySearchRowResultsToGetMemberDirectorySearchResult", "GetMemberDirectorySearchResult")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<GetMemberDirectorySearchResult> Results
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMemberDirectorySearchResult>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchRowResultsToGetMemberDirectorySearchResult", "GetMemberDirectorySearchResult");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMemberDirectorySearchResult>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchRowResultsToGetMemberDirectorySearchResult", "GetMemberDirectorySearchResult", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// Milerel.DataServices.EF.Model.Base.DataModel 
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberDirectoryStructureField")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class GetMemberDirectoryStructureField : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberDirectoryStructureField object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="FieldName">Initial value of the FieldName property.</param>
        /// <param name="FieldCaption">Initial value of the FieldCaption property.</param>
        /// <param name="IsMultiSelect">Initial value of the IsMultiSelect property.</param>
        /// <param name="IsPrefilter">Initial value of the IsPrefilter property.</param>
        /// <param name="InputQueryString">Initial value of the InputQueryString property.</param>
        /// <param name="DefaultValue">Initial value of the DefaultValue property.</param>
        /// <param name="IsAdvanceFilter">Initial value of the IsAdvanceFilter property.</param>
        /// <param name="DisplayByDefault">Initial value of the DisplayByDefault property.</param>
        public static GetMemberDirectoryStructureField CreateGetMemberDirectoryStructureField(global::System.String InternalKey, global::System.String NavigationKey, global::System.String FieldName, global::System.String FieldCaption, global::System.Boolean IsMultiSelect, global::System.Boolean IsPrefilter, global::System.String InputQueryString, global::System.String DefaultValue, global::System.Boolean IsAdvanceFilter, global::System.Int32 DisplayByDefault)
        {
            GetMemberDirectoryStructureField getMemberDirectoryStructureField = new GetMemberDirectoryStructureField();
            getMemberDirectoryStructureField.InternalKey = InternalKey;
            getMemberDirectoryStructureField.NavigationKey = NavigationKey;
            getMemberDirectoryStructureField.FieldName = FieldName;
            getMemberDirectoryStructureField.FieldCaption = FieldCaption;
            getMemberDirectoryStructureField.IsMultiSelect = IsMultiSelect;
            getMemberDirectoryStructureField.IsPrefilter = IsPrefilter;
            getMemberDirectoryStructureField.InputQueryString = InputQueryString;
            getMemberDirectoryStructureField.DefaultValue = DefaultValue;
            getMemberDirectoryStructureField.IsAdvanceFilter = IsAdvanceFilter;
            getMemberDirectoryStructureField.DisplayByDefault = DisplayByDefault;
            return getMemberDirectoryStructureField;
        }

        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FieldName
        {
            get
            {
                return this._FieldName;
            }
            set
            {
                if (this._FieldName != value)
                {
                    this.ReportPropertyChanging("FieldName");
                    this._FieldName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("FieldName");
                }
            }
        }
        private global::System.String _FieldName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FieldCaption
        {
            get
            {
                return this._FieldCaption;
            }
            set
            {
                if (this._FieldCaption != value)
                {
                    this.ReportPropertyChanging("FieldCaption");
                    this._FieldCaption = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("FieldCaption");
                }
            }
        }
        private global::System.String _FieldCaption;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsMultiSelect
        {
            get
            {
                return this._IsMultiSelect;
            }
            set
            {
                if (this._IsMultiSelect != value)
                {
                    this.ReportPropertyChanging("IsMultiSelect");
                    this._IsMultiSelect = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsMultiSelect");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsMultiSelect;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsPrefilter
        {
            get
            {
                return this._IsPrefilter;
            }
            set
            {
                if (this._IsPrefilter != value)
                {
                    this.ReportPropertyChanging("IsPrefilter");
                    this._IsPrefilter = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsPrefilter");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsPrefilter;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InputQueryString
        {
            get
            {
                return this._InputQueryString;
            }
            set
            {
                if (this._InputQueryString != value)
                {
                    this.ReportPropertyChanging("InputQueryString");
                    this._InputQueryString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("InputQueryString");
                }
            }
        }
        private global::System.String _InputQueryString;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String DefaultValue
        {
            get
            {
                return this._DefaultValue;
            }
            set
            {
                if (this._DefaultValue != value)
                {
                    this.ReportPropertyChanging("DefaultValue");
                    this._DefaultValue = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("DefaultValue");
                }
            }
        }
        private global::System.String _DefaultValue;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsAdvanceFilter
        {
            get
            {
                return this._IsAdvanceFilter;
            }
            set
            {
                if (this._IsAdvanceFilter != value)
                {
                    this.ReportPropertyChanging("IsAdvanceFilter");
                    this._IsAdvanceFilter = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsAdvanceFilter");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsAdvanceFilter;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> DisplayByDefault
        {
            get
            {
                return this._DisplayByDefault;
            }
            set
            {
                if (this._DisplayByDefault != value)
                {
                    this.ReportPropertyChanging("DisplayByDefault");
                    this._DisplayByDefault = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("DisplayByDefault");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _DisplayByDefault;
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute("Options")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="GetMemberDirectoryStructureOption", Type=typeof(GetMemberDirectoryStructureOption))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberDirectoryStructureFieldOptionsToGetMemberDirectoryStructureOption", "GetMemberDirectoryStructureOption")]
        public global::System.Data.Objects.DataClasses.EntityCollection<GetMemberDirectoryStructureOption> Options
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMemberDirectoryStructureOption>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryStructureFieldOptionsToGetMemberDirectoryStructureOption", "GetMemberDirectoryStructureOption");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMemberDirectoryStructureOption>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryStructureFieldOptionsToGetMemberDirectoryStructureOption", "GetMemberDirectoryStructureOption", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberDirectoryStructureOutputFieldsToGetMemberDirectoryStructureField", "GetMemberDirectoryStructureOutput")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public GetMemberDirectoryStructureOutput Fields
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryStructureOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryStructureOutputFieldsToGetMemberDirectoryStructureField", "GetMemberDirectoryStructureOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryStructureOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryStructureOutputFieldsToGetMemberDirectoryStructureField", "GetMemberDirectoryStructureOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<GetMemberDirectoryStructureOutput> FieldsReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryStructureOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryStructureOutputFieldsToGetMemberDirectoryStructureField", "GetMemberDirectoryStructureOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberDirectoryStructureOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryStructureOutputFieldsToGetMemberDirectoryStructureField", "GetMemberDirectoryStructureOutput", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// Milerel.DataServices.EF.Model.Base.DataModel 
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberDirectoryStructureInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class GetMemberDirectoryStructureInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberDirectoryStructureInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="DirectoryId">Initial value of the DirectoryId property.</param>
        public static GetMemberDirectoryStructureInput CreateGetMemberDirectoryStructureInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 DirectoryId)
        {
            GetMemberDirectoryStructureInput getMemberDirectoryStructureInput = new GetMemberDirectoryStructureInput();
            getMemberDirectoryStructureInput.InternalKey = InternalKey;
            getMemberDirectoryStructureInput.NavigationKey = NavigationKey;
            getMemberDirectoryStructureInput.DirectoryId = DirectoryId;
            return getMemberDirectoryStructureInput;
        }

        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> DirectoryId
        {
            get
            {
                return this._DirectoryId;
            }
            set
            {
                if (this._DirectoryId != value)
                {
                    this.ReportPropertyChanging("DirectoryId");
                    this._DirectoryId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("DirectoryId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _DirectoryId;
        #endregion
    }
    
    /// <summary>
    /// Milerel.DataServices.EF.Model.Base.DataModel 
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberDirectoryStructureOption")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class GetMemberDirectoryStructureOption : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberDirectoryStructureOption object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OptionName">Initial value of the OptionName property.</param>
        /// <param name="OptionValue">Initial value of the OptionValue property.</param>
        public static GetMemberDirectoryStructureOption CreateGetMemberDirectoryStructureOption(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OptionName, global::System.String OptionValue)
        {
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
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OptionName
        {
            get
            {
                return this._OptionName;
            }
            set
            {
                if (this._OptionName != value)
                {
                    this.ReportPropertyChanging("OptionName");
                    this._OptionName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OptionName");
                }
            }
        }
        private global::System.String _OptionName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OptionValue
        {
            get
            {
                return this._OptionValue;
            }
            set
            {
                if (this._OptionValue != value)
                {
                    this.ReportPropertyChanging("OptionValue");
                    this._OptionValue = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OptionValue");
                }
            }
        }
        private global::System.String _OptionValue;
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberDirectoryStructureFieldOptionsToGetMemberDirectoryStructureOption", "GetMemberDirectoryStructureField")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public GetMemberDirectoryStructureField Options
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryStructureField>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryStructureFieldOptionsToGetMemberDirectoryStructureOption", "GetMemberDirectoryStructureField").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryStructureField>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryStructureFieldOptionsToGetMemberDirectoryStructureOption", "GetMemberDirectoryStructureField").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<GetMemberDirectoryStructureField> OptionsReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryStructureField>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryStructureFieldOptionsToGetMemberDirectoryStructureOption", "GetMemberDirectoryStructureField");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberDirectoryStructureField>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryStructureFieldOptionsToGetMemberDirectoryStructureOption", "GetMemberDirectoryStructureField", value);
                }
            }
        }

        #endregion
    }

    #endregion
    
}

#pragma warning restore 1591
