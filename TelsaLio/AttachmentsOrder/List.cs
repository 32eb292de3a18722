namespace TelsaLio.AttachmentsOrder
{
    using System;
    using System.Collections.ObjectModel;
    using System.Xml.Serialization;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("List", Namespace = "http://rest.immobilienscout24.de/schema/attachmentsorder/1.0")]
    [System.Xml.Serialization.XmlRootAttribute("attachmentsorder", Namespace = "http://rest.immobilienscout24.de/schema/attachmentsorder/1.0")]
    public class List
    {
        [XmlElement("attachmentId", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<long> AttachmentId { get; } = new Collection<long>();

        [XmlIgnore]
        public bool AttachmentIdSpecified
        {
            get { return AttachmentId.Count != 0; }
        }
    }
}
