using TelsaLio.Common;
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Xml.Serialization;
using InternetConnectionType = TelsaLio.Common.InternetConnectionType;


namespace TelsaLio.Search.SavedSearch
{
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("FlatShareRoomQueryInternetConnectionTypes", Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0", AnonymousType=true)]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class FlatShareRoomQueryInternetConnectionTypes 
    {   
        [XmlIgnore]
        private Collection<InternetConnectionType> _internetConnectionType;

/// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("internetConnectionType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<InternetConnectionType> InternetConnectionType
        {
            get
            {
                return this._internetConnectionType;
            }
            private set
            {
                this._internetConnectionType = value;
            }
        }

        [XmlIgnore]
        public bool InternetConnectionTypeSpecified
        {
            get
            {
                return this.InternetConnectionType.Count != 0;
            }
        }
        public FlatShareRoomQueryInternetConnectionTypes()
	    {
            _internetConnectionType = new Collection<InternetConnectionType>();
	    } 
    }
}
