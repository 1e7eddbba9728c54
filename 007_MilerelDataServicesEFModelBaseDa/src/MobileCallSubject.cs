/*
 * Defines an Entity Framework entity with a non-nullable key, InternalKey, three nullable string
 * columns and a single parent reference to a MobileCallTopic. The reference is one end of the
 * relationship whose other end is the CallSubjectList collection on MobileCallTopic, since both
 * join to the same relationship name. That relationship is read and written through the
 * RelationshipManager rather than through a field. Scalar setters skip equal values and bracket
 * each validated write with changing and changed notifications.
 */
using System;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
  /// <summary>
  /// DataContract with IsReference=true lets a subject and its topic refer to each other in data
  /// contract output without endless recursion, because each object is written once and referred to
  /// by id.
  /// </summary>
  [Serializable()]
  [DataContract(IsReference=true)]
  [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileCallSubject")]
  public class MobileCallSubject : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
  {
    #region Factory Method
    /// <summary>
    /// Create a new MobileCallSubject object.
    /// </summary>
    /// <param name="InternalKey">Initial value of the InternalKey property.</param>
    /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
    /// <param name="CallSubject">Initial value of the CallSubject property.</param>
    /// <param name="Descr">Initial value of the Descr property.</param>
    public static MobileCallSubject CreateMobileCallSubject(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CallSubject, global::System.String Descr)
    {
        // Assigns all four values through the setters, so a null InternalKey throws a
        // ConstraintException at the next line. NavigationKey, CallSubject and Descr may be null.
        MobileCallSubject mobileCallSubject = new MobileCallSubject();
        mobileCallSubject.InternalKey = InternalKey;
        mobileCallSubject.NavigationKey = NavigationKey;
        mobileCallSubject.CallSubject = CallSubject;
        mobileCallSubject.Descr = Descr;
        return mobileCallSubject;
    }
    #endregion
    #region Primitive Properties
    
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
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
                // With false passed to SetValidValue, a null key is rejected with a
                // ConstraintException, which is raised after the changing notification has already
                // fired.
                this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                this.ReportPropertyChanged("InternalKey");
            }
        }
    }
    private global::System.String _InternalKey;
    
    /// <summary>
    /// Nullable column, stored through SetValidValue with true, so null is kept as given.
    /// </summary>
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
    /// CallSubject is a nullable string column of this entity and is unrelated to the
    /// CallSubjectList navigation below, which holds a MobileCallTopic.
    /// </summary>
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String CallSubject
    {
        get
        {
            return this._CallSubject;
        }
        set
        {
            if (this._CallSubject != value)
            {
                this.ReportPropertyChanging("CallSubject");
                this._CallSubject = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("CallSubject");
            }
        }
    }
    private global::System.String _CallSubject;
    
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String Descr
    {
        get
        {
            return this._Descr;
        }
        set
        {
            // Equal strings, compared by value, are not written again and raise no notifications.
            if (this._Descr != value)
            {
                this.ReportPropertyChanging("Descr");
                this._Descr = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("Descr");
            }
        }
    }
    private global::System.String _Descr;
    #endregion
    #region Navigation Properties
    
    /// <summary>
    /// Holds a single MobileCallTopic, not a list. XmlIgnore and SoapIgnore keep it out of XML
    /// output, so XML carries the topic's list of subjects but not this link back. DataMember keeps
    /// it in data contract output.
    /// </summary>
    [XmlIgnore]
    [SoapIgnore]
    [DataMember]
    [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileCallTopicCallSubjectListToMobileCallSubje" +
        "ct", "MobileCallTopic")]
    public global::Milerel.DataServices.EF.Model.Base.DataModel.MobileCallTopic CallSubjectList
    {
        get
        {
            // Returns Value of the reference for the MobileCallTopic role, which is null while no
            // topic is attached.
            return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileCallTopic>("Milerel.DataServices.EF.Model.Base.DataModel.MobileCallTopicCallSubjectListToMobileCall" +
                    "Subject", "MobileCallTopic").Value;
        }
        // Null is not filtered here, so assigning null detaches the subject from its topic.
        // Assigning a topic links the subject to it, and the RelationshipManager keeps the topic's
        // CallSubjectList collection in step.
        set
        {
            ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileCallTopic>("Milerel.DataServices.EF.Model.Base.DataModel.MobileCallTopicCallSubjectListToMobileCall" +
                    "Subject", "MobileCallTopic").Value = value;
        }
    }
    
    /// <summary>
    /// The EntityReference itself, for callers that need members such as Load or EntityKey. It is
    /// hidden from designer grids by Browsable(false).
    /// </summary>
    [Browsable(false)]
    [DataMember]
    public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileCallTopic> CallSubjectListReference
    {
        get
        {
            return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileCallTopic>("Milerel.DataServices.EF.Model.Base.DataModel.MobileCallTopicCallSubjectListToMobileCall" +
                    "Subject", "MobileCallTopic");
        }
        set
        {
            // A null reference is ignored. A non-null one is handed to InitializeRelatedReference
            // so a deserialized reference can be attached.
            if ((value != null))
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileCallTopic>("Milerel.DataServices.EF.Model.Base.DataModel.MobileCallTopicCallSubjectListToMobileCall" +
                        "Subject", "MobileCallTopic", value);
            }
        }
    }

    #endregion

  }
}
