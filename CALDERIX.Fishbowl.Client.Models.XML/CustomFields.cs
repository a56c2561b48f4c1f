namespace CALDERIX.Fishbowl.Client.Models.XML {
    using System.Xml.Serialization;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="FishbowlSDK")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="FishbowlSDK", IsNullable=false)]
    public class CustomFields {
        
        private System.Collections.Generic.List<CustomField> customFieldField;
        
        public CustomFields() {
            this.customFieldField = new System.Collections.Generic.List<CustomField>();
        }
        
        [System.Xml.Serialization.XmlElementAttribute("CustomField")]
        public System.Collections.Generic.List<CustomField> CustomField {
            get {
                return this.customFieldField;
            }
            set {
                this.customFieldField = value;
            }
        }
    }
}
