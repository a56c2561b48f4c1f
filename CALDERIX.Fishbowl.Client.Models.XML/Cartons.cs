namespace CALDERIX.Fishbowl.Client.Models.XML {
    using System.Xml.Serialization;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="FishbowlSDK")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="FishbowlSDK", IsNullable=false)]
    public class Cartons {
        
        private System.Collections.Generic.List<Carton> cartonField;
        
        public Cartons() {
            this.cartonField = new System.Collections.Generic.List<Carton>();
        }
        
        [System.Xml.Serialization.XmlElementAttribute("Carton")]
        public System.Collections.Generic.List<Carton> Carton {
            get {
                return this.cartonField;
            }
            set {
                this.cartonField = value;
            }
        }
    }
}
