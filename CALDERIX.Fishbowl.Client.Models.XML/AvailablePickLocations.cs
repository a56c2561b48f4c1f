namespace CALDERIX.Fishbowl.Client.Models.XML {
    using System.Xml.Serialization;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="FishbowlSDK")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="FishbowlSDK", IsNullable=false)]
    public class AvailablePickLocations {
        
        private string locationIDField;
        
        [System.Xml.Serialization.XmlElementAttribute(DataType="integer")]
        public string LocationID {
            get {
                return this.locationIDField;
            }
            set {
                this.locationIDField = value;
            }
        }
    }
}
