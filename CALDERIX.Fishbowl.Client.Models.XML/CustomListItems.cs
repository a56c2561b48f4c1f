namespace CALDERIX.Fishbowl.Client.Models.XML {
    using System.Xml.Serialization;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="FishbowlSDK")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="FishbowlSDK", IsNullable=false)]
    public class CustomListItems {
        
        private System.Collections.Generic.List<CustomListItem> customListItemField;
        
        public CustomListItems() {
            this.customListItemField = new System.Collections.Generic.List<CustomListItem>();
        }
        
        [System.Xml.Serialization.XmlElementAttribute("CustomListItem")]
        public System.Collections.Generic.List<CustomListItem> CustomListItem {
            get {
                return this.customListItemField;
            }
            set {
                this.customListItemField = value;
            }
        }
    }
}
