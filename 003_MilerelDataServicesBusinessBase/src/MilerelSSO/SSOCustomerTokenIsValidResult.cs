using System;
using System.Data.Services.Providers;
using System.Linq.Expressions;
using System.Diagnostics;
using CALNENIX.Shared;

namespace Milerel.DataServices.Business.Base.MilerelSSO
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace = "http://TIMSSSSO/webservice")]
    public class SSOCustomerTokenIsValidResult : object, System.ComponentModel.INotifyPropertyChanged
    {
        
        private string[] errorsField;
        
        private bool validField;

        private string newCustomerTokenField;

        [System.Xml.Serialization.XmlArrayAttribute(Order=0)]
        public string[] Errors
        {
            get
            {
                return this.errorsField;
            }
            set
            {
                this.errorsField = value;
                this.RaisePropertyChanged("Errors");
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute(Order=1)]
        public bool Valid
        {
            get
            {
                return this.validField;
            }
            set
            {
                this.validField = value;
                this.RaisePropertyChanged("Valid");
            }
        }

        [System.Xml.Serialization.XmlElementAttribute(Order=2)]
        public string NewCustomerToken
        {
            get
            {
                return this.newCustomerTokenField;
            }
            set
            {
                this.newCustomerTokenField = value;
                this.RaisePropertyChanged("NewCustomerToken");
            }
        }

        public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged;
        
        protected void RaisePropertyChanged(string propertyName)
        {
            System.ComponentModel.PropertyChangedEventHandler propertyChanged = this.PropertyChanged;
            if ((propertyChanged != null))
            {
                propertyChanged(this, new System.ComponentModel.PropertyChangedEventArgs(propertyName));
            }
        }
    }
}
