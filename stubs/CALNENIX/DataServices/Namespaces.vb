' Stand-in: namespaces of the platform that the data services name only in 'using' lines; each holds
' one internal marker type (a namespace without types in a referenced assembly does not satisfy 'using').

Namespace CALNENIX.API.Base.WebInfo
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.BusinessComponent
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.BusinessObjects
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.CartOrder
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.Common
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.CommonAPIs
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.CommonInfo
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.ContactsMgmt
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.Core.ICCProcessingInterface
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.Core.QueryFilters
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.Core.Resources
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.Core.Security
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.Core.Types.PropertyTypeEnum
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.Core.pCommon
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.Core.pCommon.Data
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.Core.pCommon.Data.Bo
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.CoreData
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.CustomerAddress
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.DataCache
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.Error
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.EventInfo
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.Facet
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.FulfillmentInfo
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.General.TaxInfo
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.Interfaces
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.MSecure
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.OperationsInfo
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.OrderInfo.Exceptions
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.ProductSearch
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.Production
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.PromotionInfo
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.Rules.ExceptionHandling
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.SalesInfo
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.SecurityInfo
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.API.SegmentationInfo
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.ApplicationFramework.Infrastructure.ApplicationConfiguration
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.BOF
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.BOF.BusinessObjects
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.BOF.BusinessObjects.Calculations
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.BOF.BusinessObjects.Collections
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.BOF.BusinessObjects.NameObjects
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.BOF.BusinessObjects.NameObjects.Collections
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.BusinessRuleEngine
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.Caching
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.Common.SearchSpec
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.Constants
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.DALFactory
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.DataAccess.Filters
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.Driver
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.JobManagement
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.Licensing
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.Logging
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.Persistence
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.Services
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.Shared
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.Shared.Constants
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.Shared.Data.Validation
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.Shared.SecurityObjects
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.Shared.Util
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.Sonoma.Shared.Data
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.TSWeb
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.Types.Error
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.Types.Security
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.Utilities
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.VAF
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.VAF.BOM.ORM
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
Namespace CALNENIX.Validation
    Friend Enum DataServicesUsingMarker
        None
    End Enum
End Namespace
