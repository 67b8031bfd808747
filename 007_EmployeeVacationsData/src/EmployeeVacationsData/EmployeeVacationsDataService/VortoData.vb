Namespace EmployeeVacationsData.EmployeeVacationsDataService
#Region "Base Entities"


#Region "TasksItem Class"
'TasksItem  
<Global.System.Data.Services.Common.DataServiceKeyAttribute("Id"), Global.System.Data.Services.Common.EntityPropertyMappingAttribute("Title", Global.System.Data.Services.Common.SyndicationItemProperty.Title, Global.System.Data.Services.Common.SyndicationTextContentKind.Plaintext, True), Global.System.Data.Services.Common.EntityPropertyMappingAttribute("Modified", Global.System.Data.Services.Common.SyndicationItemProperty.Updated, Global.System.Data.Services.Common.SyndicationTextContentKind.Plaintext, True)> _
Public Class TasksItem

#Region "Generated Constructors"

    ''' <summary>
    ''' Creates an instance of TasksItem
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Shared Function CreateTasksItem(ByVal ID As Integer) As TasksItem
        ' TasksItem is an entity keyed by Id. The data service client builds the entry's address
        ' from that key. Title is also written to the Atom title element and Modified to the Atom
        ' updated element, and both stay in the content as well.
        Dim o As TasksItem = New TasksItem()
        ' Only the key is set here. Scalar properties stay Nothing, collections stay empty and
        ' user references stay Nothing until the caller or the service fills them.
        o.Id = ID
        ' The object returned is new and not known to any data service context, so it must be
        ' added or attached before changes to it can be sent.
        Return o
    End Function

#End Region

#Region "Generated Properties"
    ''' <summary>
    ''' There are no comments for Property Id in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Id() As Integer
        Get
            ' Id is a plain Integer, so an item made with New instead of CreateTasksItem reads 0
            ' until it is set.
            Return Me._Id
        End Get
        Set(ByVal value As Integer)
            ' No check is made here, so any Integer is stored, including 0 or a negative value.
            ' Because Id is the key, the value set here decides which entry this object stands
            ' for.
            Me._Id = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Id As Integer
    ''' <summary>
    ''' There are no comments for Property ContentTypeID in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property ContentTypeID() As String
        Get
            Return Me._ContentTypeID
        End Get
        Set(ByVal value As String)
            Me._ContentTypeID = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _ContentTypeID As String
    ''' <summary>
    ''' There are no comments for Property ContentType in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property ContentType() As String
        Get
            Return Me._ContentType
        End Get
        Set(ByVal value As String)
            Me._ContentType = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _ContentType As String
    ''' <summary>
    ''' There are no comments for Property Title in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Title() As String
        Get
            Return Me._Title
        End Get
        Set(ByVal value As String)
            Me._Title = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Title As String
    ''' <summary>
    ''' There are no comments for Property Modified in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Modified() As System.Nullable(Of Date)
        Get
            ' Modified feeds the Atom updated element. Nothing means no value came from the
            ' service and none was set.
            Return Me._Modified
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me._Modified = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Modified As System.Nullable(Of Date)
    ''' <summary>
    ''' There are no comments for Property Created in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Created() As System.Nullable(Of Date)
        Get
            Return Me._Created
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me._Created = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Created As System.Nullable(Of Date)
    ''' <summary>
    ''' There are no comments for Property CreatedById in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property CreatedById() As System.Nullable(Of Integer)
        Get
            ' CreatedById and CreatedBy are stored in separate fields, and neither setter touches
            ' the other. Code that changes the user reference must keep the id in line itself.
            Return Me._CreatedById
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me._CreatedById = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _CreatedById As System.Nullable(Of Integer)
    ''' <summary>
    ''' There are no comments for Property ModifiedById in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property ModifiedById() As System.Nullable(Of Integer)
        Get
            ' ModifiedById and ModifiedBy are independent in the same way as CreatedById and
            ' CreatedBy.
            Return Me._ModifiedById
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me._ModifiedById = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _ModifiedById As System.Nullable(Of Integer)
    ''' <summary>
    ''' There are no comments for Property Owshiddenversion in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Owshiddenversion() As System.Nullable(Of Integer)
        Get
            ' Owshiddenversion is held as sent, with Nothing when absent. Nothing in this class
            ' reads or compares it.
            Return Me._Owshiddenversion
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me._Owshiddenversion = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Owshiddenversion As System.Nullable(Of Integer)
    ''' <summary>
    ''' There are no comments for Property Version in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Version() As String
        Get
            Return Me._Version
        End Get
        Set(ByVal value As String)
            Me._Version = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Version As String
    ''' <summary>
    ''' There are no comments for Property Path in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Path() As String
        Get
            Return Me._Path
        End Get
        Set(ByVal value As String)
            Me._Path = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Path As String
    ''' <summary>
    ''' There are no comments for Property PriorityValue in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property PriorityValue() As String
        Get
            ' PriorityValue is a plain String and Priority is a TasksPriorityValue object. Neither
            ' setter updates the other, so the two can disagree until the caller sets both.
            Return Me._PriorityValue
        End Get
        Set(ByVal value As String)
            Me._PriorityValue = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _PriorityValue As String
    ''' <summary>
    ''' There are no comments for Property StatusValue in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property StatusValue() As String
        Get
            ' StatusValue and Status are independent in the same way as PriorityValue and
            ' Priority.
            Return Me._StatusValue
        End Get
        Set(ByVal value As String)
            Me._StatusValue = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _StatusValue As String
    ''' <summary>
    ''' There are no comments for Property Complete in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Complete() As System.Nullable(Of Double)
        Get
            ' Complete is a nullable Double stored without a range check. Nothing stands for no
            ' value, so read .Value only after HasValue is True, or it throws
            ' InvalidOperationException.
            Return Me._Complete
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            Me._Complete = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Complete As System.Nullable(Of Double)
    ''' <summary>
    ''' There are no comments for Property AssignedToId in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property AssignedToId() As System.Nullable(Of Integer)
        Get
            ' AssignedToId and AssignedTo are kept in separate fields. Setting one leaves the
            ' other as it was.
            Return Me._AssignedToId
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me._AssignedToId = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _AssignedToId As System.Nullable(Of Integer)
    ''' <summary>
    ''' There are no comments for Property TaskGroupId in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property TaskGroupId() As System.Nullable(Of Integer)
        Get
            ' TaskGroupId pairs with TaskGroup, which is typed as UserInformationListItem. As with
            ' the other id and reference pairs, neither setter updates the other.
            Return Me._TaskGroupId
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me._TaskGroupId = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _TaskGroupId As System.Nullable(Of Integer)
    ''' <summary>
    ''' There are no comments for Property Description in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            Me._Description = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Description As String
    ''' <summary>
    ''' There are no comments for Property StartDate in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property StartDate() As System.Nullable(Of Date)
        Get
            ' StartDate and DueDate are independent nullable values. This class does not require
            ' StartDate to fall before DueDate, and either may be Nothing.
            Return Me._StartDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me._StartDate = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _StartDate As System.Nullable(Of Date)
    ''' <summary>
    ''' There are no comments for Property DueDate in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property DueDate() As System.Nullable(Of Date)
        Get
            Return Me._DueDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me._DueDate = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _DueDate As System.Nullable(Of Date)
    ''' <summary>
    ''' There are no comments for Property CreatedBy in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property CreatedBy() As UserInformationListItem
        Get
            Return Me._CreatedBy
        End Get
        Set(ByVal value As UserInformationListItem)
            Me._CreatedBy = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _CreatedBy As UserInformationListItem
    ''' <summary>
    ''' There are no comments for Property ModifiedBy in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property ModifiedBy() As UserInformationListItem
        Get
            Return Me._ModifiedBy
        End Get
        Set(ByVal value As UserInformationListItem)
            Me._ModifiedBy = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _ModifiedBy As UserInformationListItem
    ''' <summary>
    ''' There are no comments for Property Attachments in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Attachments() As System.Collections.ObjectModel.Collection(Of AttachmentsItem)
        Get
            ' This never returns Nothing, because the field starts as an empty collection and the
            ' setter refuses Nothing. Callers can add to the result without a null check.
            Return Me._Attachments
        End Get
        Set(ByVal value As System.Collections.ObjectModel.Collection(Of AttachmentsItem))
            ' A Nothing assignment is ignored without error, so the previous collection stays
            ' rather than an empty one. To empty the list, call Clear on the collection the getter
            ' returns.
            If (Not (value) Is Nothing) Then
                ' The collection passed in is stored by reference, not copied. Later changes the
                ' caller makes to it show up through this property.
                Me._Attachments = value
            End If
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Attachments As New System.Collections.ObjectModel.Collection(Of AttachmentsItem)
    ''' <summary>
    ''' There are no comments for Property Predecessors in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Predecessors() As System.Collections.ObjectModel.Collection(Of TasksItem)
        Get
            ' Predecessors holds other TasksItem objects, so a task can refer to tasks of its own
            ' type. It stays empty until the related items are loaded or added.
            Return Me._Predecessors
        End Get
        Set(ByVal value As System.Collections.ObjectModel.Collection(Of TasksItem))
            ' Assigning Nothing leaves the current Predecessors collection in place, the same rule
            ' as Attachments.
            If (Not (value) Is Nothing) Then
                Me._Predecessors = value
            End If
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Predecessors As New System.Collections.ObjectModel.Collection(Of TasksItem)
    ''' <summary>
    ''' There are no comments for Property Priority in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Priority() As TasksPriorityValue
        Get
            ' Priority is Nothing unless the linked value was loaded or set. Reading
            ' Priority.Value without a check throws NullReferenceException in that case.
            Return Me._Priority
        End Get
        Set(ByVal value As TasksPriorityValue)
            Me._Priority = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Priority As TasksPriorityValue
    ''' <summary>
    ''' There are no comments for Property Status in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Status() As TasksStatusValue
        Get
            ' Status may be Nothing for the same reason as Priority, so check it before reading
            ' Status.Value.
            Return Me._Status
        End Get
        Set(ByVal value As TasksStatusValue)
            Me._Status = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Status As TasksStatusValue
    ''' <summary>
    ''' There are no comments for Property AssignedTo in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property AssignedTo() As UserInformationListItem
        Get
            ' AssignedTo is Nothing until the user reference is loaded or set, even when
            ' AssignedToId holds a value.
            Return Me._AssignedTo
        End Get
        Set(ByVal value As UserInformationListItem)
            Me._AssignedTo = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _AssignedTo As UserInformationListItem
    ''' <summary>
    ''' There are no comments for Property TaskGroup in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property TaskGroup() As UserInformationListItem
        Get
            Return Me._TaskGroup
        End Get
        Set(ByVal value As UserInformationListItem)
            Me._TaskGroup = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _TaskGroup As UserInformationListItem
#End Region
End Class
#End Region


#Region "TasksPriorityValue Class"
'TasksPriorityValue  
<Global.System.Data.Services.Common.DataServiceKeyAttribute("Value"), Global.System.Data.Services.Common.EntityPropertyMappingAttribute("Value", Global.System.Data.Services.Common.SyndicationItemProperty.Title, Global.System.Data.Services.Common.SyndicationTextContentKind.Plaintext, True)> _
Public Class TasksPriorityValue
#Region "Generated Constructors"

    ''' <summary>
    ''' Creates an instance of TasksPriorityValue
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Shared Function CreateTasksPriorityValue(ByVal value As String) As TasksPriorityValue
        ' TasksPriorityValue is keyed by its Value string, which is also written to the Atom
        ' title. Two objects with the same text stand for the same key.
        Dim o As TasksPriorityValue = New TasksPriorityValue()
        ' The text is taken as given, and Nothing is not rejected here.
        o.Value = value
        Return o
    End Function

#End Region

#Region "Generated Properties"
    ''' <summary>
    ''' There are no comments for Property Value in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Value() As String
        Get
            Return Me._Value
        End Get
        Set(ByVal value As String)
            ' Value is the key, so changing it changes which entry this object stands for.
            Me._Value = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Value As String
#End Region
End Class
#End Region


#Region "TasksStatusValue Class"
'TasksStatusValue  
<Global.System.Data.Services.Common.DataServiceKeyAttribute("Value"), Global.System.Data.Services.Common.EntityPropertyMappingAttribute("Value", Global.System.Data.Services.Common.SyndicationItemProperty.Title, Global.System.Data.Services.Common.SyndicationTextContentKind.Plaintext, True)> _
Public Class TasksStatusValue
#Region "Generated Constructors"

    ''' <summary>
    ''' Creates an instance of TasksStatusValue
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Shared Function CreateTasksStatusValue(ByVal value As String) As TasksStatusValue
        ' TasksStatusValue follows the same rules as TasksPriorityValue. It is keyed by the Value
        ' string, which is also mapped to the Atom title.
        Dim o As TasksStatusValue = New TasksStatusValue()
        o.Value = value
        Return o
    End Function

#End Region

#Region "Generated Properties"
    ''' <summary>
    ''' There are no comments for Property Value in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Value() As String
        Get
            Return Me._Value
        End Get
        Set(ByVal value As String)
            ' Value is the key, so changing it changes which entry this object stands for.
            Me._Value = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Value As String
#End Region
End Class
#End Region


#Region "TeamDiscussionItem Class"
'TeamDiscussionItem  
<Global.System.Data.Services.Common.DataServiceKeyAttribute("Id"), Global.System.Data.Services.Common.EntityPropertyMappingAttribute("Subject", Global.System.Data.Services.Common.SyndicationItemProperty.Title, Global.System.Data.Services.Common.SyndicationTextContentKind.Plaintext, True), Global.System.Data.Services.Common.EntityPropertyMappingAttribute("Modified", Global.System.Data.Services.Common.SyndicationItemProperty.Updated, Global.System.Data.Services.Common.SyndicationTextContentKind.Plaintext, True)> _
Public Class TeamDiscussionItem
#Region "Generated Constructors"

    ''' <summary>
    ''' Creates an instance of TeamDiscussionItem
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Shared Function CreateTeamDiscussionItem(ByVal ID As Integer) As TeamDiscussionItem
        ' TeamDiscussionItem is keyed by Id. Subject, not Title, goes to the Atom title, and
        ' Modified goes to the Atom updated element.
        Dim o As TeamDiscussionItem = New TeamDiscussionItem()
        ' Only the key is set. Every other property stays Nothing, and Attachments stays empty
        ' until filled.
        o.Id = ID
        Return o
    End Function

#End Region

#Region "Generated Properties"
    ''' <summary>
    ''' There are no comments for Property Id in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Id() As Integer
        Get
            ' Id reads 0 on an item built with New until it is assigned.
            Return Me._Id
        End Get
        Set(ByVal value As Integer)
            Me._Id = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Id As Integer
    ''' <summary>
    ''' There are no comments for Property ContentTypeID in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property ContentTypeID() As String
        Get
            Return Me._ContentTypeID
        End Get
        Set(ByVal value As String)
            Me._ContentTypeID = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _ContentTypeID As String
    ''' <summary>
    ''' There are no comments for Property ContentType in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property ContentType() As String
        Get
            Return Me._ContentType
        End Get
        Set(ByVal value As String)
            Me._ContentType = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _ContentType As String
    ''' <summary>
    ''' There are no comments for Property Subject in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Subject() As String
        Get
            ' Subject is what the Atom title of this entry carries, so leaving it Nothing leaves
            ' the title without text.
            Return Me._Subject
        End Get
        Set(ByVal value As String)
            Me._Subject = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Subject As String
    ''' <summary>
    ''' There are no comments for Property Modified in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Modified() As System.Nullable(Of Date)
        Get
            ' Modified is Nothing when the service sent no value, and it is the value mapped to
            ' the Atom updated element.
            Return Me._Modified
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me._Modified = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Modified As System.Nullable(Of Date)
    ''' <summary>
    ''' There are no comments for Property Created in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Created() As System.Nullable(Of Date)
        Get
            Return Me._Created
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me._Created = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Created As System.Nullable(Of Date)
    ''' <summary>
    ''' There are no comments for Property CreatedById in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property CreatedById() As System.Nullable(Of Integer)
        Get
            Return Me._CreatedById
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me._CreatedById = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _CreatedById As System.Nullable(Of Integer)
    ''' <summary>
    ''' There are no comments for Property ModifiedById in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property ModifiedById() As System.Nullable(Of Integer)
        Get
            Return Me._ModifiedById
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me._ModifiedById = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _ModifiedById As System.Nullable(Of Integer)
    ''' <summary>
    ''' There are no comments for Property Owshiddenversion in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Owshiddenversion() As System.Nullable(Of Integer)
        Get
            Return Me._Owshiddenversion
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me._Owshiddenversion = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Owshiddenversion As System.Nullable(Of Integer)
    ''' <summary>
    ''' There are no comments for Property Version in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Version() As String
        Get
            Return Me._Version
        End Get
        Set(ByVal value As String)
            Me._Version = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Version As String
    ''' <summary>
    ''' There are no comments for Property Path in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Path() As String
        Get
            Return Me._Path
        End Get
        Set(ByVal value As String)
            Me._Path = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Path As String
    ''' <summary>
    ''' There are no comments for Property Body in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Body() As String
        Get
            Return Me._Body
        End Get
        Set(ByVal value As String)
            Me._Body = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Body As String
    ''' <summary>
    ''' There are no comments for Property ModifiedById0 in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property ModifiedById0() As System.Nullable(Of Integer)
        Get
            ' ModifiedById0 is a separate field from ModifiedById. Neither setter touches the
            ' other, so the two can hold different ids.
            Return Me._ModifiedById0
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me._ModifiedById0 = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _ModifiedById0 As System.Nullable(Of Integer)
    ''' <summary>
    ''' There are no comments for Property LastUpdated in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property LastUpdated() As System.Nullable(Of Date)
        Get
            ' LastUpdated is stored apart from Modified, and nothing here keeps the two equal or
            ' ordered.
            Return Me._LastUpdated
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me._LastUpdated = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _LastUpdated As System.Nullable(Of Date)
    ''' <summary>
    ''' There are no comments for Property EMailSender in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property EMailSender() As String
        Get
            ' EMailSender is a plain String stored as given, with no format check.
            Return Me._EMailSender
        End Get
        Set(ByVal value As String)
            Me._EMailSender = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _EMailSender As String
    ''' <summary>
    ''' There are no comments for Property CreatedBy in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property CreatedBy() As UserInformationListItem
        Get
            Return Me._CreatedBy
        End Get
        Set(ByVal value As UserInformationListItem)
            Me._CreatedBy = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _CreatedBy As UserInformationListItem
    ''' <summary>
    ''' There are no comments for Property ModifiedBy in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property ModifiedBy() As UserInformationListItem
        Get
            Return Me._ModifiedBy
        End Get
        Set(ByVal value As UserInformationListItem)
            Me._ModifiedBy = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _ModifiedBy As UserInformationListItem
    ''' <summary>
    ''' There are no comments for Property Attachments in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Attachments() As System.Collections.ObjectModel.Collection(Of AttachmentsItem)
        Get
            ' This getter never returns Nothing: the field starts as an empty collection and the
            ' setter below refuses Nothing.
            Return Me._Attachments
        End Get
        Set(ByVal value As System.Collections.ObjectModel.Collection(Of AttachmentsItem))
            ' Assigning Nothing keeps the existing collection. A non-Nothing collection is stored
            ' by reference, not copied.
            If (Not (value) Is Nothing) Then
                Me._Attachments = value
            End If
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Attachments As New System.Collections.ObjectModel.Collection(Of AttachmentsItem)
    ''' <summary>
    ''' There are no comments for Property ModifiedBy0 in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property ModifiedBy0() As UserInformationListItem
        Get
            ' ModifiedBy0 is independent of ModifiedBy and of ModifiedById0. Setting any one of
            ' them leaves the others unchanged.
            Return Me._ModifiedBy0
        End Get
        Set(ByVal value As UserInformationListItem)
            Me._ModifiedBy0 = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _ModifiedBy0 As UserInformationListItem
#End Region
End Class
#End Region

#End Region
End Namespace
