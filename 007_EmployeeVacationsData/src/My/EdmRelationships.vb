Option Strict On
Option Explicit On

' Entity Framework loads the entity classes of this assembly by their attributes. It does so
' only when the assembly carries EdmSchemaAttribute, and it needs one EdmRelationshipAttribute
' per relationship named by an EdmRelationshipNavigationProperty. Names, roles and
' multiplicities match the Association elements of the .csdl files. The last argument (True)
' marks a foreign key association: each of them has a ReferentialConstraint in the model.

<Assembly: Global.System.Data.Objects.DataClasses.EdmSchemaAttribute()>

#Region "EDM Relationship Metadata: ApplicationData"

<Assembly: Global.System.Data.Objects.DataClasses.EdmRelationshipAttribute("ApplicationData", "Invoice_Customer", _
    "Customer", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.One, GetType(Global.ApplicationData.Implementation.Customer), _
    "Invoice", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.Many, GetType(Global.ApplicationData.Implementation.Invoice), True)>
<Assembly: Global.System.Data.Objects.DataClasses.EdmRelationshipAttribute("ApplicationData", "OrderHeader_Customer", _
    "Customer", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.One, GetType(Global.ApplicationData.Implementation.Customer), _
    "OrderHeader", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.Many, GetType(Global.ApplicationData.Implementation.OrderHeader), True)>
<Assembly: Global.System.Data.Objects.DataClasses.EdmRelationshipAttribute("ApplicationData", "OrderHeader_Invoice", _
    "OrderHeader", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.One, GetType(Global.ApplicationData.Implementation.OrderHeader), _
    "Invoice", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(Global.ApplicationData.Implementation.Invoice), True)>
<Assembly: Global.System.Data.Objects.DataClasses.EdmRelationshipAttribute("ApplicationData", "OrderHeader_OrderDetail", _
    "OrderHeader", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.One, GetType(Global.ApplicationData.Implementation.OrderHeader), _
    "OrderDetail", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.Many, GetType(Global.ApplicationData.Implementation.OrderDetail), True)>
<Assembly: Global.System.Data.Objects.DataClasses.EdmRelationshipAttribute("ApplicationData", "Product_OrderDetail", _
    "Product", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.One, GetType(Global.ApplicationData.Implementation.Product), _
    "OrderDetail", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.Many, GetType(Global.ApplicationData.Implementation.OrderDetail), True)>

#End Region

#Region "EDM Relationship Metadata: NorthwindData"

<Assembly: Global.System.Data.Objects.DataClasses.EdmRelationshipAttribute("NorthwindData", "FK_Employees_Employees", _
    "Employees", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(Global.NorthwindData.Implementation.Employee), _
    "Employees1", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.Many, GetType(Global.NorthwindData.Implementation.Employee), True)>

#End Region

#Region "EDM Relationship Metadata: EmployeeVacationsData"

<Assembly: Global.System.Data.Objects.DataClasses.EdmRelationshipAttribute("EmployeeVacationsData", "CalendarItem_CreatedBy", _
    "CreatedBy", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(Global.EmployeeVacationsData.Implementation.UserInformationList), _
    "CalendarItem", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.Many, GetType(Global.EmployeeVacationsData.Implementation.Calendar), True)>
<Assembly: Global.System.Data.Objects.DataClasses.EdmRelationshipAttribute("EmployeeVacationsData", "CalendarItem_ModifiedBy", _
    "ModifiedBy", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(Global.EmployeeVacationsData.Implementation.UserInformationList), _
    "CalendarItem", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.Many, GetType(Global.EmployeeVacationsData.Implementation.Calendar), True)>
<Assembly: Global.System.Data.Objects.DataClasses.EdmRelationshipAttribute("EmployeeVacationsData", "UserInformationListItem_CreatedBy", _
    "CreatedBy", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(Global.EmployeeVacationsData.Implementation.UserInformationList), _
    "UserInformationListItem", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.Many, GetType(Global.EmployeeVacationsData.Implementation.UserInformationList), True)>
<Assembly: Global.System.Data.Objects.DataClasses.EdmRelationshipAttribute("EmployeeVacationsData", "UserInformationListItem_ModifiedBy", _
    "ModifiedBy", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(Global.EmployeeVacationsData.Implementation.UserInformationList), _
    "UserInformationListItem", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.Many, GetType(Global.EmployeeVacationsData.Implementation.UserInformationList), True)>

#End Region
