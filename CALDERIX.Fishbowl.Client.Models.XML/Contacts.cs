namespace CALDERIX.Fishbowl.Client.Models.XML {
    using System.Xml.Serialization;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="FishbowlSDK")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="FishbowlSDK", IsNullable=false)]
    public class Contacts {
        
        private System.Collections.Generic.List<ContactInformation> contactInformationField;
        
        public Contacts() {
            this.contactInformationField = new System.Collections.Generic.List<ContactInformation>();
        }
        
        [System.Xml.Serialization.XmlElementAttribute("ContactInformation")]
        public System.Collections.Generic.List<ContactInformation> ContactInformation {
            get {
                return this.contactInformationField;
            }
            set {
                this.contactInformationField = value;
            }
        }
    }
}
