using TelsaLio.Common;
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Xml.Serialization;
using ConstructionPhaseType = TelsaLio.Common.ConstructionPhaseType;
using YesNoBothType = TelsaLio.Common.YesNoBothType;
using YesNotApplicableType = TelsaLio.Common.YesNotApplicableType;

namespace TelsaLio.Search.SavedSearch
{
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("HouseBuyQuery", Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class HouseBuyQuery : HouseQuery
    {

        [XmlIgnore]
        private YesNoBothType _rented = YesNoBothType.BOTH;

        [XmlIgnore]
        private YesNotApplicableType _lodgerFlat = YesNotApplicableType.NOT_APPLICABLE;

        [XmlIgnore]
        private YesNotApplicableType _buildingProject = YesNotApplicableType.NOT_APPLICABLE;

        [System.Xml.Serialization.XmlElementAttribute("rented", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNoBothType Rented
        {
            get
            {
                return this._rented;
            }
            set
            {
                this._rented = value;
            }
        }

        [XmlIgnore]
        private Collection<ConstructionPhaseType> _constructionPhaseTypes;

/// <remarks/>
        [XmlArray("constructionPhaseTypes", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        [XmlArrayItem("constructionPhaseType", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public Collection<ConstructionPhaseType> ConstructionPhaseTypes
        {
            get
            {
                return this._constructionPhaseTypes;
            }
            private set
            {
                this._constructionPhaseTypes = value;
            }
        }

        [XmlIgnore]
        public bool ConstructionPhaseTypesSpecified
        {
            get
            {
                return this.ConstructionPhaseTypes.Count != 0;
            }
        }

        /// <remarks/>
        [System.ComponentModel.DefaultValueAttribute(YesNotApplicableType.NOT_APPLICABLE)]
        [System.Xml.Serialization.XmlElementAttribute("lodgerFlat", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType LodgerFlat
        {
            get
            {
                return this._lodgerFlat;
            }
            set
            {
                this._lodgerFlat = value;
            }
        }

        /// <remarks/>
        [System.ComponentModel.DefaultValueAttribute(YesNotApplicableType.NOT_APPLICABLE)]
        [System.Xml.Serialization.XmlElementAttribute("buildingProject", Form=System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public YesNotApplicableType BuildingProject
        {
            get
            {
                return this._buildingProject;
            }
            set
            {
                this._buildingProject = value;
            }
        }
        
        public HouseBuyQuery()
        {
            _constructionPhaseTypes = new Collection<ConstructionPhaseType>();
        } 
    }
}
