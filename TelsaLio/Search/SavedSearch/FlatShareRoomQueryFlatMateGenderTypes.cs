using TelsaLio.Common;
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Xml.Serialization;
using FlatMateGenderType = TelsaLio.Common.FlatMateGenderType;


namespace TelsaLio.Search.SavedSearch
{
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("FlatShareRoomQueryFlatMateGenderTypes", Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0", AnonymousType=true)]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class FlatShareRoomQueryFlatMateGenderTypes 
    {    
        [XmlIgnore]
        private Collection<FlatMateGenderType> _flatMateGenderType;

/// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("flatMateGenderType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<FlatMateGenderType> FlatMateGenderType
        {
            get
            {
                return this._flatMateGenderType;
            }
            private set
            {
                this._flatMateGenderType = value;
            }
        }

        [XmlIgnore]
        public bool FlatMateGenderTypeSpecified
        {
            get
            {
                return this.FlatMateGenderType.Count != 0;
            }
        }
        public FlatShareRoomQueryFlatMateGenderTypes()
	    {
            _flatMateGenderType = new Collection<FlatMateGenderType>();
	    }
    }
}
