namespace CALDERIX.Fishbowl.Client.Models.XML {
    using System.Xml.Serialization;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="FishbowlSDK")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="FishbowlSDK", IsNullable=false)]
    public class Exports {
        
        private System.Collections.Generic.List<string> exportNameField;
        
        [System.Xml.Serialization.XmlElementAttribute("ExportName")]
        public System.Collections.Generic.List<string> ExportName {
            get {
                return this.exportNameField;
            }
            set {
                this.exportNameField = value;
            }
        }
    }
}
