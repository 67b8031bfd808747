Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.ObjectModel
Imports System.Data.Services
Imports System.Data.Services.Common
Imports System.Data.Services.Providers
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.CodeDom.Compiler

Namespace EmployeeVacationsData.EmployeeVacationsDataService
	''' <summary>
	''' Id is the key the data service client uses to identify each calendar entry, so it must be
	''' unique within the set. Modified is written to the Atom updated element and Title to the Atom
	''' title. The final true keeps both values in the property content as well, so readers that
	''' ignore the Atom mapping still get them.
	''' </summary>
	<System.Data.Services.Common.EntityPropertyMappingAttribute("Modified", SyndicationItemProperty.Updated, SyndicationTextContentKind.Plaintext, true)>  _
	<System.Data.Services.Common.DataServiceKeyAttribute("Id")>  _
	<System.Data.Services.Common.EntityPropertyMappingAttribute("Title", SyndicationItemProperty.Title, SyndicationTextContentKind.Plaintext, true)>  _
	Public Class CalendarItem
		'''<summary>
		''' There are no comments for ContentTypeID in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _ContentTypeID As String
		
		'''<summary>
		''' There are no comments for Title in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Title As String
		
		'''<summary>
		''' There are no comments for Location in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Location As String
		
		'''<summary>
		''' There are no comments for StartTime in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _StartTime As System.Nullable(Of Date)
		
		'''<summary>
		''' There are no comments for EndTime in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _EndTime As System.Nullable(Of Date)
		
		'''<summary>
		''' There are no comments for Description in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Description As String
		
		'''<summary>
		''' There are no comments for AllDayEvent in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _AllDayEvent As System.Nullable(Of Boolean)
		
		'''<summary>
		''' There are no comments for Recurrence in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Recurrence As System.Nullable(Of Boolean)
		
		'''<summary>
		''' There are no comments for Workspace in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Workspace As System.Nullable(Of Boolean)
		
		'''<summary>
		''' There are no comments for CategoryValue in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _CategoryValue As String
		
		'''<summary>
		''' There are no comments for LastName in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _LastName As String
		
		'''<summary>
		''' There are no comments for Id in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Id As Integer
		
		'''<summary>
		''' There are no comments for ContentType in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _ContentType As String
		
		'''<summary>
		''' There are no comments for Modified in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Modified As System.Nullable(Of Date)
		
		'''<summary>
		''' There are no comments for Created in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Created As System.Nullable(Of Date)
		
		'''<summary>
		''' There are no comments for CreatedById in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _CreatedById As System.Nullable(Of Integer)
		
		'''<summary>
		''' There are no comments for ModifiedById in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _ModifiedById As System.Nullable(Of Integer)
		
		'''<summary>
		''' There are no comments for Owshiddenversion in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Owshiddenversion As System.Nullable(Of Integer)
		
		'''<summary>
		''' There are no comments for Version in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Version As String
		
		'''<summary>
		''' There are no comments for Path in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Path As String
		
		'''<summary>
		''' There are no comments for Attendees in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Attendees As Collection(Of UserInformationListItem) = New Collection(Of UserInformationListItem)
		
		'''<summary>
		''' There are no comments for Category in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Category As CalendarCategoryValue
		
		'''<summary>
		''' There are no comments for CreatedBy in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _CreatedBy As UserInformationListItem
		
		'''<summary>
		''' There are no comments for ModifiedBy in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _ModifiedBy As UserInformationListItem
		
		'''<summary>
		''' There are no comments for Attachments in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Attachments As Collection(Of AttachmentsItem) = New Collection(Of AttachmentsItem)
		
		'''<summary>
		''' Create a new CalendarItem object.
		'''</summary>
		'''<param name="ID">Initial value of Id.</param>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Shared Function CreateCalendarItem(ID As Integer) As CalendarItem
			' Only the key is set. Strings, references and nullable values stay Nothing, and
			' Attendees and Attachments stay empty collections. Anything else the caller needs
			' must be set after this call.
			Dim calendarItem As CalendarItem = New CalendarItem
			calendarItem.Id = ID
			Return calendarItem
		End Function
		
		'''<summary>
		''' There are no comments for ContentTypeID in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property ContentTypeID() As String
			Get
				Return Me._ContentTypeID
			End Get
			Set
				Me._ContentTypeID = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Title in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Title() As String
			Get
				Return Me._Title
			End Get
			Set
				' Also mapped to the Atom title by the class attributes, while still kept in the
				' content.
				Me._Title = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Location in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Location() As String
			Get
				Return Me._Location
			End Get
			Set
				Me._Location = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for StartTime in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property StartTime() As System.Nullable(Of Date)
			Get
				Return Me._StartTime
			End Get
			Set
				' Stored as given. Nothing in this class compares StartTime with EndTime or
				' adjusts either for AllDayEvent.
				Me._StartTime = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for EndTime in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property EndTime() As System.Nullable(Of Date)
			Get
				Return Me._EndTime
			End Get
			Set
				' Stored as given; an EndTime earlier than StartTime is not rejected here.
				Me._EndTime = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Description in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Description() As String
			Get
				Return Me._Description
			End Get
			Set
				Me._Description = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for AllDayEvent in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property AllDayEvent() As System.Nullable(Of Boolean)
			Get
				Return Me._AllDayEvent
			End Get
			Set
				' Nullable: Nothing is a third state, distinct from False, so code reading this
				' must handle all three.
				Me._AllDayEvent = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Recurrence in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Recurrence() As System.Nullable(Of Boolean)
			Get
				Return Me._Recurrence
			End Get
			Set
				' Nullable: Nothing is distinct from False.
				Me._Recurrence = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Workspace in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Workspace() As System.Nullable(Of Boolean)
			Get
				Return Me._Workspace
			End Get
			Set
				' Nullable: Nothing is distinct from False.
				Me._Workspace = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for CategoryValue in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property CategoryValue() As String
			Get
				Return Me._CategoryValue
			End Get
			Set
				' Stored apart from Category: setting one does not update the other, so this
				' string and the linked CalendarCategoryValue can disagree.
				Me._CategoryValue = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for LastName in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property LastName() As String
			Get
				Return Me._LastName
			End Get
			Set
				Me._LastName = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Id in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Id() As Integer
			Get
				Return Me._Id
			End Get
			Set
				' Id is the entity key and a plain Integer, so an object made with New and never
				' assigned has Id 0.
				Me._Id = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for ContentType in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property ContentType() As String
			Get
				Return Me._ContentType
			End Get
			Set
				Me._ContentType = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Modified in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Modified() As System.Nullable(Of Date)
			Get
				Return Me._Modified
			End Get
			Set
				' This is the value the class attributes map to the Atom updated element.
				Me._Modified = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Created in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Created() As System.Nullable(Of Date)
			Get
				Return Me._Created
			End Get
			Set
				Me._Created = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for CreatedById in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property CreatedById() As System.Nullable(Of Integer)
			Get
				Return Me._CreatedById
			End Get
			Set
				' CreatedById and CreatedBy are separate fields; assigning either leaves the other
				' as it was.
				Me._CreatedById = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for ModifiedById in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property ModifiedById() As System.Nullable(Of Integer)
			Get
				Return Me._ModifiedById
			End Get
			Set
				' ModifiedById and ModifiedBy are separate fields; assigning either leaves the
				' other as it was.
				Me._ModifiedById = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Owshiddenversion in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Owshiddenversion() As System.Nullable(Of Integer)
			Get
				Return Me._Owshiddenversion
			End Get
			Set
				Me._Owshiddenversion = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Version in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Version() As String
			Get
				Return Me._Version
			End Get
			Set
				Me._Version = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Path in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Path() As String
			Get
				Return Me._Path
			End Get
			Set
				Me._Path = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Attendees in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Attendees() As Collection(Of UserInformationListItem)
			Get
				' The getter returns the stored collection itself, not a copy, so items a caller
				' adds or removes change this entry directly.
				Return Me._Attendees
			End Get
			Set
				' Assigning Nothing is ignored, so Attendees is never Nothing. The empty
				' collection made at construction stays until a real collection replaces it. To
				' empty the list, clear the existing collection rather than assigning Nothing.
				If (Not (value) Is Nothing) Then
					Me._Attendees = value
				End If
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Category in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Category() As CalendarCategoryValue
			Get
				Return Me._Category
			End Get
			Set
				' Setting Category leaves CategoryValue unchanged; the two are separate fields.
				Me._Category = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for CreatedBy in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property CreatedBy() As UserInformationListItem
			Get
				Return Me._CreatedBy
			End Get
			Set
				' Assigning CreatedBy does not update CreatedById.
				Me._CreatedBy = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for ModifiedBy in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property ModifiedBy() As UserInformationListItem
			Get
				Return Me._ModifiedBy
			End Get
			Set
				' Assigning ModifiedBy does not update ModifiedById.
				Me._ModifiedBy = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Attachments in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Attachments() As Collection(Of AttachmentsItem)
			Get
				' Returns the stored collection, not a copy; changes made through it change this
				' entry.
				Return Me._Attachments
			End Get
			Set
				' Same rule as Attendees: Nothing is ignored, so Attachments is never Nothing and
				' always holds at least the collection made at construction.
				If (Not (value) Is Nothing) Then
					Me._Attachments = value
				End If
			End Set
		End Property
	End Class
	
	''' <summary>
	''' The Value string is both this type's key and its Atom title. Changing Value changes which
	''' category the object stands for, and an object whose Value is Nothing has no usable key.
	''' </summary>
	<System.Data.Services.Common.DataServiceKeyAttribute("Value")>  _
	<System.Data.Services.Common.EntityPropertyMappingAttribute("Value", SyndicationItemProperty.Title, SyndicationTextContentKind.Plaintext, true)>  _
	Public Class CalendarCategoryValue
		'''<summary>
		''' There are no comments for Value in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Value As String
		
		'''<summary>
		''' Create a new CalendarCategoryValue object.
		'''</summary>
		'''<param name="value">Initial value of Value.</param>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Shared Function CreateCalendarCategoryValue([value] As String) As CalendarCategoryValue
			Dim calendarCategoryValue As CalendarCategoryValue = New CalendarCategoryValue
			' The argument becomes the key as given; Nothing or an empty string is not rejected
			' here.
			calendarCategoryValue.Value = [value]
			Return calendarCategoryValue
		End Function
		
		'''<summary>
		''' There are no comments for Value in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Value() As String
			Get
				Return Me._Value
			End Get
			Set
				' This setter changes the key (see the class attributes).
				Me._Value = value
			End Set
		End Property
	End Class
	
	''' <summary>
	''' Id is the key and Modified maps to the Atom updated element, with the value also kept in the
	''' content. Unlike CalendarItem, no property is mapped to the Atom title.
	''' </summary>
	<System.Data.Services.Common.EntityPropertyMappingAttribute("Modified", SyndicationItemProperty.Updated, SyndicationTextContentKind.Plaintext, true)>  _
	<System.Data.Services.Common.DataServiceKeyAttribute("Id")>  _
	Public Class LinksItem
		'''<summary>
		''' There are no comments for Id in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Id As Integer
		
		'''<summary>
		''' There are no comments for ContentTypeID in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _ContentTypeID As String
		
		'''<summary>
		''' There are no comments for ContentType in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _ContentType As String
		
		'''<summary>
		''' There are no comments for Modified in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Modified As System.Nullable(Of Date)
		
		'''<summary>
		''' There are no comments for Created in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Created As System.Nullable(Of Date)
		
		'''<summary>
		''' There are no comments for CreatedById in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _CreatedById As System.Nullable(Of Integer)
		
		'''<summary>
		''' There are no comments for ModifiedById in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _ModifiedById As System.Nullable(Of Integer)
		
		'''<summary>
		''' There are no comments for Owshiddenversion in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Owshiddenversion As System.Nullable(Of Integer)
		
		'''<summary>
		''' There are no comments for Version in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Version As String
		
		'''<summary>
		''' There are no comments for Path in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Path As String
		
		'''<summary>
		''' There are no comments for URL in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _URL As String
		
		'''<summary>
		''' There are no comments for Notes in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Notes As String
		
		'''<summary>
		''' There are no comments for CreatedBy in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _CreatedBy As UserInformationListItem
		
		'''<summary>
		''' There are no comments for ModifiedBy in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _ModifiedBy As UserInformationListItem
		
		'''<summary>
		''' Create a new LinksItem object.
		'''</summary>
		'''<param name="ID">Initial value of Id.</param>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Shared Function CreateLinksItem(ID As Integer) As LinksItem
			' Only the key is set; every other field stays Nothing.
			Dim linksItem As LinksItem = New LinksItem
			linksItem.Id = ID
			Return linksItem
		End Function
		
		'''<summary>
		''' There are no comments for Id in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Id() As Integer
			Get
				' Entity key; an object made with New and never assigned has Id 0.
				Return Me._Id
			End Get
			Set
				Me._Id = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for ContentTypeID in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property ContentTypeID() As String
			Get
				Return Me._ContentTypeID
			End Get
			Set
				Me._ContentTypeID = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for ContentType in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property ContentType() As String
			Get
				Return Me._ContentType
			End Get
			Set
				Me._ContentType = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Modified in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Modified() As System.Nullable(Of Date)
			Get
				Return Me._Modified
			End Get
			Set
				' This is the value the class attributes map to the Atom updated element.
				Me._Modified = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Created in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Created() As System.Nullable(Of Date)
			Get
				Return Me._Created
			End Get
			Set
				Me._Created = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for CreatedById in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property CreatedById() As System.Nullable(Of Integer)
			Get
				Return Me._CreatedById
			End Get
			Set
				' CreatedById and CreatedBy are separate fields; assigning either leaves the other
				' as it was.
				Me._CreatedById = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for ModifiedById in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property ModifiedById() As System.Nullable(Of Integer)
			Get
				Return Me._ModifiedById
			End Get
			Set
				' ModifiedById and ModifiedBy are separate fields; assigning either leaves the
				' other as it was.
				Me._ModifiedById = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Owshiddenversion in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Owshiddenversion() As System.Nullable(Of Integer)
			Get
				Return Me._Owshiddenversion
			End Get
			Set
				Me._Owshiddenversion = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Version in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Version() As String
			Get
				Return Me._Version
			End Get
			Set
				Me._Version = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Path in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Path() As String
			Get
				Return Me._Path
			End Get
			Set
				Me._Path = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for URL in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property URL() As String
			Get
				Return Me._URL
			End Get
			Set
				Me._URL = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Notes in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Notes() As String
			Get
				Return Me._Notes
			End Get
			Set
				Me._Notes = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for CreatedBy in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property CreatedBy() As UserInformationListItem
			Get
				Return Me._CreatedBy
			End Get
			Set
				Me._CreatedBy = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for ModifiedBy in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property ModifiedBy() As UserInformationListItem
			Get
				Return Me._ModifiedBy
			End Get
			Set
				Me._ModifiedBy = value
			End Set
		End Property
	End Class
	
	''' <summary>
	''' HasStream makes each template a media link entry. The template file itself travels as a
	''' separate binary stream, read and written through the data service client's stream calls, not
	''' through any property of this class. Setting these properties sends no file content.
	''' </summary>
	<System.Data.Services.Common.HasStreamAttribute,  _
	 System.Data.Services.Common.DataServiceKeyAttribute("Id"),  _
	 System.Data.Services.Common.EntityPropertyMappingAttribute("Modified", SyndicationItemProperty.Updated, SyndicationTextContentKind.Plaintext, true)>  _
	Public Class ListTemplateGalleryItem
		'''<summary>
		''' There are no comments for Id in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Id As Integer
		
		'''<summary>
		''' There are no comments for ContentTypeID in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _ContentTypeID As String
		
		'''<summary>
		''' There are no comments for ContentType in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _ContentType As String
		
		'''<summary>
		''' There are no comments for Created in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Created As System.Nullable(Of Date)
		
		'''<summary>
		''' There are no comments for CreatedById in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _CreatedById As System.Nullable(Of Integer)
		
		'''<summary>
		''' There are no comments for Modified in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Modified As System.Nullable(Of Date)
		
		'''<summary>
		''' There are no comments for ModifiedById in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _ModifiedById As System.Nullable(Of Integer)
		
		'''<summary>
		''' There are no comments for CopySource in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _CopySource As String
		
		'''<summary>
		''' There are no comments for ApprovalStatus in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _ApprovalStatus As String
		
		'''<summary>
		''' There are no comments for Path in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Path As String
		
		'''<summary>
		''' There are no comments for CheckedOutToId in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _CheckedOutToId As System.Nullable(Of Integer)
		
		'''<summary>
		''' There are no comments for Name in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Name As String
		
		'''<summary>
		''' There are no comments for VirusStatus in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _VirusStatus As String
		
		'''<summary>
		''' There are no comments for IsCurrentVersion in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _IsCurrentVersion As System.Nullable(Of Boolean)
		
		'''<summary>
		''' There are no comments for Owshiddenversion in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Owshiddenversion As System.Nullable(Of Integer)
		
		'''<summary>
		''' There are no comments for Version in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Version As String
		
		'''<summary>
		''' There are no comments for Title in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Title As String
		
		'''<summary>
		''' There are no comments for Description in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _Description As String
		
		'''<summary>
		''' There are no comments for SiteDefinitionID in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _SiteDefinitionID As String
		
		'''<summary>
		''' There are no comments for BaseType in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _BaseType As System.Nullable(Of Integer)
		
		'''<summary>
		''' There are no comments for ProductVersion in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _ProductVersion As System.Nullable(Of Double)
		
		'''<summary>
		''' There are no comments for FeatureID in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _FeatureID As System.Nullable(Of Guid)
		
		'''<summary>
		''' There are no comments for CreatedBy in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _CreatedBy As UserInformationListItem
		
		'''<summary>
		''' There are no comments for ModifiedBy in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _ModifiedBy As UserInformationListItem
		
		'''<summary>
		''' There are no comments for CheckedOutTo in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Private _CheckedOutTo As UserInformationListItem
		
		'''<summary>
		''' Create a new ListTemplateGalleryItem object.
		'''</summary>
		'''<param name="ID">Initial value of Id.</param>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Shared Function CreateListTemplateGalleryItem(ID As Integer) As ListTemplateGalleryItem
			' Only the key is set; every other field stays Nothing. The template file stream is
			' not touched here.
			Dim listTemplateGalleryItem As ListTemplateGalleryItem = New ListTemplateGalleryItem
			listTemplateGalleryItem.Id = ID
			Return listTemplateGalleryItem
		End Function
		
		'''<summary>
		''' There are no comments for Id in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Id() As Integer
			Get
				' Entity key; an object made with New and never assigned has Id 0.
				Return Me._Id
			End Get
			Set
				Me._Id = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for ContentTypeID in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property ContentTypeID() As String
			Get
				Return Me._ContentTypeID
			End Get
			Set
				Me._ContentTypeID = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for ContentType in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property ContentType() As String
			Get
				Return Me._ContentType
			End Get
			Set
				Me._ContentType = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Created in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Created() As System.Nullable(Of Date)
			Get
				Return Me._Created
			End Get
			Set
				Me._Created = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for CreatedById in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property CreatedById() As System.Nullable(Of Integer)
			Get
				Return Me._CreatedById
			End Get
			Set
				' CreatedById and CreatedBy are separate fields; assigning either leaves the other
				' as it was.
				Me._CreatedById = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Modified in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Modified() As System.Nullable(Of Date)
			Get
				Return Me._Modified
			End Get
			Set
				' This is the value the class attributes map to the Atom updated element.
				Me._Modified = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for ModifiedById in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property ModifiedById() As System.Nullable(Of Integer)
			Get
				Return Me._ModifiedById
			End Get
			Set
				' ModifiedById and ModifiedBy are separate fields; assigning either leaves the
				' other as it was.
				Me._ModifiedById = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for CopySource in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property CopySource() As String
			Get
				Return Me._CopySource
			End Get
			Set
				Me._CopySource = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for ApprovalStatus in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property ApprovalStatus() As String
			Get
				Return Me._ApprovalStatus
			End Get
			Set
				Me._ApprovalStatus = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Path in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Path() As String
			Get
				Return Me._Path
			End Get
			Set
				Me._Path = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for CheckedOutToId in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property CheckedOutToId() As System.Nullable(Of Integer)
			Get
				Return Me._CheckedOutToId
			End Get
			Set
				' CheckedOutToId and CheckedOutTo are separate fields; assigning either leaves the
				' other as it was.
				Me._CheckedOutToId = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Name in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Name() As String
			Get
				Return Me._Name
			End Get
			Set
				Me._Name = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for VirusStatus in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property VirusStatus() As String
			Get
				Return Me._VirusStatus
			End Get
			Set
				Me._VirusStatus = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for IsCurrentVersion in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property IsCurrentVersion() As System.Nullable(Of Boolean)
			Get
				Return Me._IsCurrentVersion
			End Get
			Set
				' Nullable: Nothing is distinct from False.
				Me._IsCurrentVersion = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Owshiddenversion in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Owshiddenversion() As System.Nullable(Of Integer)
			Get
				Return Me._Owshiddenversion
			End Get
			Set
				Me._Owshiddenversion = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Version in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Version() As String
			Get
				Return Me._Version
			End Get
			Set
				Me._Version = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Title in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Title() As String
			Get
				Return Me._Title
			End Get
			Set
				Me._Title = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for Description in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property Description() As String
			Get
				Return Me._Description
			End Get
			Set
				Me._Description = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for SiteDefinitionID in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property SiteDefinitionID() As String
			Get
				Return Me._SiteDefinitionID
			End Get
			Set
				Me._SiteDefinitionID = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for BaseType in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property BaseType() As System.Nullable(Of Integer)
			Get
				Return Me._BaseType
			End Get
			Set
				Me._BaseType = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for ProductVersion in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property ProductVersion() As System.Nullable(Of Double)
			Get
				Return Me._ProductVersion
			End Get
			Set
				Me._ProductVersion = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for FeatureID in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property FeatureID() As System.Nullable(Of Guid)
			Get
				Return Me._FeatureID
			End Get
			Set
				Me._FeatureID = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for CreatedBy in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property CreatedBy() As UserInformationListItem
			Get
				Return Me._CreatedBy
			End Get
			Set
				Me._CreatedBy = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for ModifiedBy in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property ModifiedBy() As UserInformationListItem
			Get
				Return Me._ModifiedBy
			End Get
			Set
				Me._ModifiedBy = value
			End Set
		End Property
		
		'''<summary>
		''' There are no comments for CheckedOutTo in the schema.
		'''</summary>
		<GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
		Public Property CheckedOutTo() As UserInformationListItem
			Get
				Return Me._CheckedOutTo
			End Get
			Set
				' Assigning CheckedOutTo does not update CheckedOutToId.
				Me._CheckedOutTo = value
			End Set
		End Property
	End Class
End Namespace
