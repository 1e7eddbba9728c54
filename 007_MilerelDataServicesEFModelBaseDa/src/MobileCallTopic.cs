/*
 * Defines an Entity Framework entity with a non-nullable key, InternalKey, four nullable string
 * columns and a collection of MobileCallSubject children. The collection is the many end of the
 * relationship whose single end is MobileCallSubject.CallSubjectList, so adding a subject here and
 * setting the topic on the subject act on the same link. Scalar setters skip equal values,
 * validate through StructuralObject.SetValidValue and wrap each write in changing and changed
 * notifications.
 */
using System;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
  [Serializable()]
  [DataContract(IsReference=true)]
  [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileCallTopic")]
  public class MobileCallTopic : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
  {
    #region Factory Method
    /// <summary>
    /// Create a new MobileCallTopic object.
    /// </summary>
    /// <param name="InternalKey">Initial value of the InternalKey property.</param>
    /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
    /// <param name="CallTopic">Initial value of the CallTopic property.</param>
    /// <param name="Descr">Initial value of the Descr property.</param>
    /// <param name="DefaultCallSubject">Initial value of the DefaultCallSubject property.</param>
    public static MobileCallTopic CreateMobileCallTopic(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CallTopic, global::System.String Descr, global::System.String DefaultCallSubject)
    {
        // Every argument goes through its setter, so a null InternalKey fails with a
        // ConstraintException at the first assignment and no object is returned.
        MobileCallTopic mobileCallTopic = new MobileCallTopic();
        mobileCallTopic.InternalKey = InternalKey;
        mobileCallTopic.NavigationKey = NavigationKey;
        mobileCallTopic.CallTopic = CallTopic;
        mobileCallTopic.Descr = Descr;
        mobileCallTopic.DefaultCallSubject = DefaultCallSubject;
        return mobileCallTopic;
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
                // Only the key is validated as non-nullable. Passing false makes SetValidValue
                // throw on null after ReportPropertyChanging has already run.
                this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                this.ReportPropertyChanged("InternalKey");
            }
        }
    }
    private global::System.String _InternalKey;
    
    /// <summary>
    /// Nullable column. Setting null over a non-null value is stored and reported as a change.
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
    
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String CallTopic
    {
        get
        {
            return this._CallTopic;
        }
        set
        {
            if (this._CallTopic != value)
            {
                this.ReportPropertyChanging("CallTopic");
                this._CallTopic = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("CallTopic");
            }
        }
    }
    private global::System.String _CallTopic;
    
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
            if (this._Descr != value)
            {
                this.ReportPropertyChanging("Descr");
                this._Descr = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("Descr");
            }
        }
    }
    private global::System.String _Descr;
    
    /// <summary>
    /// DefaultCallSubject is a free nullable string. Nothing in this class checks that it matches
    /// any entry in CallSubjectList, so the two can disagree.
    /// </summary>
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String DefaultCallSubject
    {
        get
        {
            return this._DefaultCallSubject;
        }
        set
        {
            // Value comparison. Reassigning the same text leaves the entity unmodified and raises
            // no notifications.
            if (this._DefaultCallSubject != value)
            {
                this.ReportPropertyChanging("DefaultCallSubject");
                this._DefaultCallSubject = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("DefaultCallSubject");
            }
        }
    }
    private global::System.String _DefaultCallSubject;
    #endregion
    #region Navigation Properties
    
    /// <summary>
    /// SoapIgnore drops the list from SOAP-encoded XML. XmlArray and XmlArrayItem make
    /// XmlSerializer write a CallSubjectList element with one MobileCallSubject element per child.
    /// Each child's link back to this topic is XmlIgnore, so the XML stays a tree.
    /// </summary>
    [SoapIgnore]
    [DataMember]
    [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileCallTopicCallSubjectListToMobileCallSubjec" +
        "t", "MobileCallSubject")]
    [XmlArray("CallSubjectList"), XmlArrayItem(ElementName = "MobileCallSubject", Type = typeof(MobileCallSubject))]
    public global::System.Data.Objects.DataClasses.EntityCollection<MobileCallSubject> CallSubjectList
    {
        get
        {
            // Returns the collection for the MobileCallSubject role of the joined relationship
            // name. The RelationshipManager creates it on the first request and returns that same
            // collection later, so adding to it changes this entity's related set.
            return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileCallSubject>("Milerel.DataServices.EF.Model.Base.DataModel.MobileCallTopicCallSubjectListToMobileCallSu" +
                    "bject", "MobileCallSubject");
        }
        set
        {
            // Null is ignored, so assigning null does not empty the list. A non-null collection is
            // passed to InitializeRelatedCollection, which lets a deserializer attach the list it
            // built.
            if ((value != null))
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileCallSubject>("Milerel.DataServices.EF.Model.Base.DataModel.MobileCallTopicCallSubjectListToMobileCallSu" +
                        "bject", "MobileCallSubject", value);
            }
        }
    }

    #endregion

  }
}
