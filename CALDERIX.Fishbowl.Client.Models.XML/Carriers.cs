namespace CALDERIX.Fishbowl.Client.Models.XML {
    using System.Xml.Serialization;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="FishbowlSDK")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="FishbowlSDK", IsNullable=false)]
    public class Carriers {
        
        private System.Collections.Generic.List<string> nameField;
        
        [System.Xml.Serialization.XmlElementAttribute("Name")]
        public System.Collections.Generic.List<string> Name {
            get {
                return this.nameField;
            }
            set {
                this.nameField = value;
            }
        }
    }
}
