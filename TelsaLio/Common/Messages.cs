namespace TelsaLio.Common
{
    using System;
    using System.Collections.ObjectModel;
    using System.Xml.Serialization;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("Messages", Namespace = "http://rest.immobilienscout24.de/schema/common/1.0")]
    [System.Xml.Serialization.XmlRootAttribute("messages", Namespace = "http://rest.immobilienscout24.de/schema/common/1.0")]
    public class Messages
    {
        [XmlElement("message", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<Message> Message { get; } = new Collection<Message>();
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("Message", Namespace = "http://rest.immobilienscout24.de/schema/common/1.0")]
    public class Message
    {
        [XmlElement("messageCode", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public MessageCode MessageCode { get; set; }

        [XmlElement("message", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string MessageProperty { get; set; }
    }
}
