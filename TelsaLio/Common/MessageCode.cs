namespace TelsaLio.Common
{
    using System.Xml.Serialization;
    using System;
    
    
    /// <remarks/>
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://rest.immobilienscout24.de/schema/common/1.0")]
    [System.SerializableAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "2.0.214.0")]
    public enum MessageCode {
        
        /// <remarks/>
        MESSAGE_RESOURCE_CREATED,
        
        /// <remarks/>
        MESSAGE_RESOURCE_UPDATED,
        
        /// <remarks/>
        MESSAGE_RESOURCE_DELETED,
        
        /// <remarks/>
        MESSAGE_OPERATION_SUCCESSFUL,
        
        /// <remarks/>
        ERROR_COMMON_HEADER_PARAMETER_VALIDATION_FAILED,
        
        /// <remarks/>
        ERROR_COMMON_RESOURCE_REQUIRED,
        
        /// <remarks/>
        ERROR_COMMON_REQUEST_CONFLICT,
        
        /// <remarks/>
        ERROR_COMMON_AUTHENTICATION_REQUIRED,
        
        /// <remarks/>
        ERROR_COMMON_AUTHENTICATION_OAUTH_NONCE_EXPIRED,
        
        /// <remarks/>
        ERROR_COMMON_ACCESS_DENIED,
        
        /// <remarks/>
        ERROR_COMMON_SCHEMA_VALIDATION_FAILED,
        
        /// <remarks/>
        ERROR_COMMON_URL_PARAMETER_REQUIRED,
        
        /// <remarks/>
        ERROR_COMMON_URL_PARAMETER_VALIDATION_FAILED,
        
        /// <remarks/>
        ERROR_COMMON_URL_MULTIPLE_PARAMETERS_NOT_ALLOWED,
        
        /// <remarks/>
        ERROR_COMMON_URL_PARAMETER_NOT_SUPPORTED,
        
        /// <remarks/>
        ERROR_COMMON_NOT_IMPLEMENTED,
        
        /// <remarks/>
        ERROR_COMMON_SERVICE_UNAVAILABLE,
        
        /// <remarks/>
        ERROR_COMMON_INTERNAL_SERVER_ERROR,
        
        /// <remarks/>
        ERROR_COMMON_UNPROCESSABLE_ENTITY,
        
        /// <remarks/>
        ERROR_COMMON_INTERNAL_SERVER_ERROR_WITH_DETAILS,
        
        /// <remarks/>
        ERROR_COMMON_RESOURCE_NOT_FOUND,
        
        /// <remarks/>
        ERROR_COMMON_METHOD_NOT_ALLOWED,
        
        /// <remarks/>
        ERROR_COMMON_ACCEPT_TYPE_NOT_APPLICABLE,
        
        /// <remarks/>
        ERROR_COMMON_MEDIA_TYPE_UNSUPPORTED,
        
        /// <remarks/>
        ERROR_COMMON_BAD_REQUEST,

        /// <remarks/>
        ERROR_RESOURCE_NOT_SUPPORTED,

        /// <remarks/>
        ERROR_RESOURCE_NOT_FOUND,

        /// <remarks/>
        ERROR_RESOURCE_NOT_FOUND_FOR_MULTIPLE_PARAMETERS,

        /// <remarks/>
        ERROR_RESOURCE_VALIDATION,
        
        /// <remarks/>
        ERROR_REQUESTED_DATA_NOT_FOUND,
        
        /// <remarks/>
        ERROR_RESOURCE_NOT_UNIQUE,

        /// <remarks/>
        ERROR_RESOURCE_NO_LONGER_AVAILABLE,

        /// <remarks/>
        ERROR_DB_NOT_AVAILABLE,

        /// <remarks/>
        ERROR_CONTACT_DETAILS_MISSING,

        /// <remarks/>
        ERROR_INVALID_COORDINATES,

        /// <remarks/>
        ERROR_GEOCODING_FAILED,
    }
}
