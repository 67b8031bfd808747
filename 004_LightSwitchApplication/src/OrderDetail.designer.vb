'''<summary>
'''No Data Source Documentation Available.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
Public NotInheritable Class OrderDetail
    Inherits Microsoft.LightSwitch.Framework.Base.EntityObject(Of OrderDetail, OrderDetail.DetailsClass)

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public Sub New()
        Me.New(Nothing)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public Sub New(ByVal entitySet As Global.Microsoft.LightSwitch.Framework.EntitySet(Of OrderDetail))
        MyBase.New(entitySet)
        Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderDetail, OrderDetail.DetailsClass).Initialize(Me)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private ReadOnly Property Application() As Global.Microsoft.LightSwitch.IApplication(Of LightSwitchApplication.DataWorkspace)
        Get
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private ReadOnly Property DataWorkspace() As Global.LightSwitchApplication.DataWorkspace
        Get
            Return DirectCast(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public Property Id() As Integer
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderDetail, OrderDetail.DetailsClass).GetValue(Of Integer)(Me, OrderDetail.DetailsClass.PropertySetProperties.Id)
        End Get
        Set(ByVal value As Integer)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderDetail, OrderDetail.DetailsClass).SetValue(Of Integer)(Me, OrderDetail.DetailsClass.PropertySetProperties.Id, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public Property UnitPrice() As Decimal
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderDetail, OrderDetail.DetailsClass).GetValue(Of Decimal)(Me, OrderDetail.DetailsClass.PropertySetProperties.UnitPrice)
        End Get
        Set(ByVal value As Decimal)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderDetail, OrderDetail.DetailsClass).SetValue(Of Decimal)(Me, OrderDetail.DetailsClass.PropertySetProperties.UnitPrice, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public Property Quantity() As Integer
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderDetail, OrderDetail.DetailsClass).GetValue(Of Integer)(Me, OrderDetail.DetailsClass.PropertySetProperties.Quantity)
        End Get
        Set(ByVal value As Integer)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderDetail, OrderDetail.DetailsClass).SetValue(Of Integer)(Me, OrderDetail.DetailsClass.PropertySetProperties.Quantity, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public Property Discount() As Decimal
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderDetail, OrderDetail.DetailsClass).GetValue(Of Decimal)(Me, OrderDetail.DetailsClass.PropertySetProperties.Discount)
        End Get
        Set(ByVal value As Decimal)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderDetail, OrderDetail.DetailsClass).SetValue(Of Decimal)(Me, OrderDetail.DetailsClass.PropertySetProperties.Discount, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public Property Product() As Product
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderDetail, OrderDetail.DetailsClass).GetValue(Of Product)(Me, OrderDetail.DetailsClass.PropertySetProperties.Product)
        End Get
        Set(ByVal value As Product)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderDetail, OrderDetail.DetailsClass).SetValue(Of Product)(Me, OrderDetail.DetailsClass.PropertySetProperties.Product, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public Property OrderHeader() As OrderHeader
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderDetail, OrderDetail.DetailsClass).GetValue(Of OrderHeader)(Me, OrderDetail.DetailsClass.PropertySetProperties.OrderHeader)
        End Get
        Set(ByVal value As OrderHeader)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderDetail, OrderDetail.DetailsClass).SetValue(Of OrderHeader)(Me, OrderDetail.DetailsClass.PropertySetProperties.OrderHeader, value)
        End Set
    End Property



    <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub Product_Validate(ByVal results As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)

    End Sub


    <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderDetail, OrderDetail.DetailsClass, OrderDetail.DetailsClass.IImplementation, OrderDetail.DetailsClass.PropertySet, Global.Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of OrderDetail, OrderDetail.DetailsClass), Global.Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of OrderDetail, OrderDetail.DetailsClass))


        ''' <summary>
        ''' The Entry object captures static information about the type this class is associated with
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private Shared ReadOnly __OrderDetailEntry As New Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderDetail, OrderDetail.DetailsClass).Entry(AddressOf __OrderDetail_CreateNew, AddressOf __OrderDetail_Created, AddressOf __OrderDetail_AllowSaveWithErrors)

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Id As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Integer).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _UnitPrice As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Decimal).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Quantity As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Integer).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Discount As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Decimal).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Product As Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, LightSwitchApplication.Product).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _OrderHeader As Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, LightSwitchApplication.OrderHeader).Data


        Shared Sub New()
            Dim initializeProperties As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Integer).Entry = LightSwitchApplication.OrderDetail.DetailsClass.PropertySetProperties.Id
        End Sub


        Private Shared Function __OrderDetail_CreateNew( _
                                   ByVal es As Global.Microsoft.LightSwitch.Framework.EntitySet(Of OrderDetail)) _
                                   As OrderDetail
            Return New OrderDetail(es)
        End Function
        Private Shared Sub __OrderDetail_Created(ByVal e As OrderDetail)

        End Sub


        Private Shared Function __OrderDetail_AllowSaveWithErrors(ByVal e As OrderDetail) As Boolean
            Dim hr As Boolean = False

            Return hr
        End Function


        Public Sub New()
        End Sub


        ''' <summary>
        ''' Type-safe access to Commands
        ''' </summary>
        Public Shadows ReadOnly Property Commands() As Global.Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of OrderDetail, OrderDetail.DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property

        ''' <summary>
        ''' Type-safe access to Methods
        ''' </summary>
        Public Shadows ReadOnly Property Methods() As Global.Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of OrderDetail, OrderDetail.DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property

        ''' <summary>
        ''' Type-safe access to Properties
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As Global.LightSwitchApplication.OrderDetail.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.EntityPropertySet(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass)

            Public Sub New()
            End Sub


            ''' <summary>
            ''' Type-safe accessor for Id
            ''' </summary>
            Public ReadOnly Property Id() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Integer)
                Get
                    Return TryCast(MyBase.GetItem( _
                        LightSwitchApplication.OrderDetail.DetailsClass.PropertySetProperties.Id),  _
                        Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Integer))
                End Get
            End Property


            ''' <summary>
            ''' Type-safe accessor for UnitPrice
            ''' </summary>
            Public ReadOnly Property UnitPrice() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Decimal)
                Get
                    Return TryCast(MyBase.GetItem( _
                        LightSwitchApplication.OrderDetail.DetailsClass.PropertySetProperties.UnitPrice),  _
                        Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Decimal))
                End Get
            End Property


            ''' <summary>
            ''' Type-safe accessor for Quantity
            ''' </summary>
            Public ReadOnly Property Quantity() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Integer)
                Get
                    Return TryCast(MyBase.GetItem( _
                        LightSwitchApplication.OrderDetail.DetailsClass.PropertySetProperties.Quantity),  _
                        Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Integer))
                End Get
            End Property


            ''' <summary>
            ''' Type-safe accessor for Discount
            ''' </summary>
            Public ReadOnly Property Discount() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Decimal)
                Get
                    Return TryCast(MyBase.GetItem( _
                        LightSwitchApplication.OrderDetail.DetailsClass.PropertySetProperties.Discount),  _
                        Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Decimal))
                End Get
            End Property


            ''' <summary>
            ''' Type-safe accessor for Product
            ''' </summary>
            Public ReadOnly Property Product() As Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, LightSwitchApplication.Product)
                Get
                    Return TryCast(MyBase.GetItem( _
                        LightSwitchApplication.OrderDetail.DetailsClass.PropertySetProperties.Product),  _
                        Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, LightSwitchApplication.Product))
                End Get
            End Property


            ''' <summary>
            ''' Type-safe accessor for OrderHeader
            ''' </summary>
            Public ReadOnly Property OrderHeader() As Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, LightSwitchApplication.OrderHeader)
                Get
                    Return TryCast(MyBase.GetItem( _
                        LightSwitchApplication.OrderDetail.DetailsClass.PropertySetProperties.OrderHeader),  _
                        Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, LightSwitchApplication.OrderHeader))
                End Get
            End Property

        End Class
        ''' <summary>
        ''' Holds static information about each property
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), _
         Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Class PropertySetProperties

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Id As New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Integer).Entry("Id",  _
                        New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of LightSwitchApplication.OrderDetail.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Integer).Data)(AddressOf _Id_Stub), _
                        AddressOf _Id_ComputeIsReadOnly, _
                        AddressOf _Id_Validate, _
                        AddressOf _Id_GetImplementationValue, _
                        AddressOf _Id_SetImplementationValue, _
                        AddressOf _Id_OnValueChanged)


            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly UnitPrice As New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Decimal).Entry("UnitPrice",  _
                        New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of LightSwitchApplication.OrderDetail.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Decimal).Data)(AddressOf _UnitPrice_Stub), _
                        AddressOf _UnitPrice_ComputeIsReadOnly, _
                        AddressOf _UnitPrice_Validate, _
                        AddressOf _UnitPrice_GetImplementationValue, _
                        AddressOf _UnitPrice_SetImplementationValue, _
                        AddressOf _UnitPrice_OnValueChanged)


            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Quantity As New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Integer).Entry("Quantity",  _
                        New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of LightSwitchApplication.OrderDetail.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Integer).Data)(AddressOf _Quantity_Stub), _
                        AddressOf _Quantity_ComputeIsReadOnly, _
                        AddressOf _Quantity_Validate, _
                        AddressOf _Quantity_GetImplementationValue, _
                        AddressOf _Quantity_SetImplementationValue, _
                        AddressOf _Quantity_OnValueChanged)


            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Discount As New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Decimal).Entry("Discount",  _
                        New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of LightSwitchApplication.OrderDetail.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Decimal).Data)(AddressOf _Discount_Stub), _
                        AddressOf _Discount_ComputeIsReadOnly, _
                        AddressOf _Discount_Validate, _
                        AddressOf _Discount_GetImplementationValue, _
                        AddressOf _Discount_SetImplementationValue, _
                        AddressOf _Discount_OnValueChanged)


            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Product As New Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, LightSwitchApplication.Product).Entry("Product",  _
                        New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of LightSwitchApplication.OrderDetail.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, LightSwitchApplication.Product).Data)(AddressOf _Product_Stub), _
                        AddressOf _Product_ComputeIsReadOnly, _
                        AddressOf _Product_Validate, _
                        AddressOf _Product_GetCoreImplementationValue, _
                        AddressOf _Product_GetImplementationValue, _
                        AddressOf _Product_SetImplementationValue, _
                        AddressOf _Product_Refresh, _
                        AddressOf _Product_OnValueChanged)


            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly OrderHeader As New Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, LightSwitchApplication.OrderHeader).Entry("OrderHeader",  _
                        New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of LightSwitchApplication.OrderDetail.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, LightSwitchApplication.OrderHeader).Data)(AddressOf _OrderHeader_Stub), _
                        AddressOf _OrderHeader_ComputeIsReadOnly, _
                        AddressOf _OrderHeader_Validate, _
                        AddressOf _OrderHeader_GetCoreImplementationValue, _
                        AddressOf _OrderHeader_GetImplementationValue, _
                        AddressOf _OrderHeader_SetImplementationValue, _
                        AddressOf _OrderHeader_Refresh, _
                        AddressOf _OrderHeader_OnValueChanged)


            ''' <summary>
            ''' This exists simply for internal consistency purposes. 
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()
            End Sub


            Private Shared Sub _Id_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.OrderDetail.DetailsClass,  _
                Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Integer).Data),  _
                ByVal d As LightSwitchApplication.OrderDetail.DetailsClass,  _
                ByVal stubFlags As Object)
                callback(d, d._Id, stubFlags)
            End Sub


            Private Shared Function _Id_ComputeIsReadOnly( _
                                        ByVal e As LightSwitchApplication.OrderDetail) _
                                        As Boolean
                Dim hr As Boolean = False
                Return hr
            End Function


            Private Shared Sub _Id_Validate( _
                                        ByVal e As LightSwitchApplication.OrderDetail,  _
                                        ByVal r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)

            End Sub


            Private Shared Function _Id_GetImplementationValue( _
                                    ByVal d As LightSwitchApplication.OrderDetail.DetailsClass) As Integer
                Return d.ImplementationEntity.Id
            End Function


            Private Shared Sub _Id_SetImplementationValue( _
                                    ByVal d As LightSwitchApplication.OrderDetail.DetailsClass,  _
                                    ByVal v As Integer)
                d.ImplementationEntity.Id = v
            End Sub


            Private Shared Sub _Id_OnValueChanged(ByVal e As LightSwitchApplication.OrderDetail)

            End Sub

            Private Shared Sub _UnitPrice_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.OrderDetail.DetailsClass,  _
                Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Decimal).Data),  _
                ByVal d As LightSwitchApplication.OrderDetail.DetailsClass,  _
                ByVal stubFlags As Object)
                callback(d, d._UnitPrice, stubFlags)
            End Sub


            Private Shared Function _UnitPrice_ComputeIsReadOnly( _
                                        ByVal e As LightSwitchApplication.OrderDetail) _
                                        As Boolean
                Dim hr As Boolean = False
                Return hr
            End Function


            Private Shared Sub _UnitPrice_Validate( _
                                        ByVal e As LightSwitchApplication.OrderDetail,  _
                                        ByVal r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)

            End Sub


            Private Shared Function _UnitPrice_GetImplementationValue( _
                                    ByVal d As LightSwitchApplication.OrderDetail.DetailsClass) As Decimal
                Return d.ImplementationEntity.UnitPrice
            End Function


            Private Shared Sub _UnitPrice_SetImplementationValue( _
                                    ByVal d As LightSwitchApplication.OrderDetail.DetailsClass,  _
                                    ByVal v As Decimal)
                d.ImplementationEntity.UnitPrice = v
            End Sub


            Private Shared Sub _UnitPrice_OnValueChanged(ByVal e As LightSwitchApplication.OrderDetail)

            End Sub

            Private Shared Sub _Quantity_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.OrderDetail.DetailsClass,  _
                Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Integer).Data),  _
                ByVal d As LightSwitchApplication.OrderDetail.DetailsClass,  _
                ByVal stubFlags As Object)
                callback(d, d._Quantity, stubFlags)
            End Sub


            Private Shared Function _Quantity_ComputeIsReadOnly( _
                                        ByVal e As LightSwitchApplication.OrderDetail) _
                                        As Boolean
                Dim hr As Boolean = False
                Return hr
            End Function


            Private Shared Sub _Quantity_Validate( _
                                        ByVal e As LightSwitchApplication.OrderDetail,  _
                                        ByVal r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)

            End Sub


            Private Shared Function _Quantity_GetImplementationValue( _
                                    ByVal d As LightSwitchApplication.OrderDetail.DetailsClass) As Integer
                Return d.ImplementationEntity.Quantity
            End Function


            Private Shared Sub _Quantity_SetImplementationValue( _
                                    ByVal d As LightSwitchApplication.OrderDetail.DetailsClass,  _
                                    ByVal v As Integer)
                d.ImplementationEntity.Quantity = v
            End Sub


            Private Shared Sub _Quantity_OnValueChanged(ByVal e As LightSwitchApplication.OrderDetail)

            End Sub

            Private Shared Sub _Discount_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.OrderDetail.DetailsClass,  _
                Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, Decimal).Data),  _
                ByVal d As LightSwitchApplication.OrderDetail.DetailsClass,  _
                ByVal stubFlags As Object)
                callback(d, d._Discount, stubFlags)
            End Sub


            Private Shared Function _Discount_ComputeIsReadOnly( _
                                        ByVal e As LightSwitchApplication.OrderDetail) _
                                        As Boolean
                Dim hr As Boolean = False
                Return hr
            End Function


            Private Shared Sub _Discount_Validate( _
                                        ByVal e As LightSwitchApplication.OrderDetail,  _
                                        ByVal r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)

            End Sub


            Private Shared Function _Discount_GetImplementationValue( _
                                    ByVal d As LightSwitchApplication.OrderDetail.DetailsClass) As Decimal
                Return d.ImplementationEntity.Discount
            End Function


            Private Shared Sub _Discount_SetImplementationValue( _
                                    ByVal d As LightSwitchApplication.OrderDetail.DetailsClass,  _
                                    ByVal v As Decimal)
                d.ImplementationEntity.Discount = v
            End Sub


            Private Shared Sub _Discount_OnValueChanged(ByVal e As LightSwitchApplication.OrderDetail)

            End Sub

            Private Shared Sub _Product_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.OrderDetail.DetailsClass,  _
                Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, LightSwitchApplication.Product).Data),  _
                ByVal d As LightSwitchApplication.OrderDetail.DetailsClass,  _
                ByVal stubFlags As Object)
                callback(d, d._Product, stubFlags)
            End Sub


            Private Shared Function _Product_ComputeIsReadOnly( _
                                        ByVal e As LightSwitchApplication.OrderDetail) _
                                        As Boolean
                Dim hr As Boolean = False
                Return hr
            End Function


            Private Shared Sub _Product_Validate( _
                                        ByVal e As LightSwitchApplication.OrderDetail,  _
                                        ByVal r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.Product_Validate(r)
            End Sub


            Private Shared Function _Product_GetCoreImplementationValue( _
                                    ByVal d As LightSwitchApplication.OrderDetail.DetailsClass) As Global.Microsoft.LightSwitch.Internal.IEntityImplementation
                Return d.ImplementationEntity.Product
            End Function


            Private Shared Function _Product_GetImplementationValue( _
                                    ByVal d As LightSwitchApplication.OrderDetail.DetailsClass) As LightSwitchApplication.Product
                Return d.GetImplementationValue(Of LightSwitchApplication.Product, LightSwitchApplication.Product.DetailsClass)(LightSwitchApplication.OrderDetail.DetailsClass.PropertySetProperties.Product, d._Product)
            End Function


            Private Shared Sub _Product_SetImplementationValue( _
                                    ByVal d As LightSwitchApplication.OrderDetail.DetailsClass,  _
                                    ByVal v As LightSwitchApplication.Product)
                d.SetImplementationValue(Of LightSwitchApplication.Product, LightSwitchApplication.Product.DetailsClass)(LightSwitchApplication.OrderDetail.DetailsClass.PropertySetProperties.Product,  _
                    d._Product,  _
                    Sub(i, ev)
                        i.Product = ev
                    End Sub, _
                v)
            End Sub


            Private Shared Sub _Product_Refresh(ByVal d As LightSwitchApplication.OrderDetail.DetailsClass)
                d.RefreshNavigationProperty(Of LightSwitchApplication.Product)(LightSwitchApplication.OrderDetail.DetailsClass.PropertySetProperties.Product, d._Product)
            End Sub


            Private Shared Sub _Product_OnValueChanged(ByVal e As LightSwitchApplication.OrderDetail)

            End Sub

            Private Shared Sub _OrderHeader_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.OrderDetail.DetailsClass,  _
                Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of LightSwitchApplication.OrderDetail, LightSwitchApplication.OrderDetail.DetailsClass, LightSwitchApplication.OrderHeader).Data),  _
                ByVal d As LightSwitchApplication.OrderDetail.DetailsClass,  _
                ByVal stubFlags As Object)
                callback(d, d._OrderHeader, stubFlags)
            End Sub


            Private Shared Function _OrderHeader_ComputeIsReadOnly( _
                                        ByVal e As LightSwitchApplication.OrderDetail) _
                                        As Boolean
                Dim hr As Boolean = False
                Return hr
            End Function


            Private Shared Sub _OrderHeader_Validate( _
                                        ByVal e As LightSwitchApplication.OrderDetail,  _
                                        ByVal r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)

            End Sub


            Private Shared Function _OrderHeader_GetCoreImplementationValue( _
                                    ByVal d As LightSwitchApplication.OrderDetail.DetailsClass) As Global.Microsoft.LightSwitch.Internal.IEntityImplementation
                Return d.ImplementationEntity.OrderHeader
            End Function


            Private Shared Function _OrderHeader_GetImplementationValue( _
                                    ByVal d As LightSwitchApplication.OrderDetail.DetailsClass) As LightSwitchApplication.OrderHeader
                Return d.GetImplementationValue(Of LightSwitchApplication.OrderHeader, LightSwitchApplication.OrderHeader.DetailsClass)(LightSwitchApplication.OrderDetail.DetailsClass.PropertySetProperties.OrderHeader, d._OrderHeader)
            End Function


            Private Shared Sub _OrderHeader_SetImplementationValue( _
                                    ByVal d As LightSwitchApplication.OrderDetail.DetailsClass,  _
                                    ByVal v As LightSwitchApplication.OrderHeader)
                d.SetImplementationValue(Of LightSwitchApplication.OrderHeader, LightSwitchApplication.OrderHeader.DetailsClass)(LightSwitchApplication.OrderDetail.DetailsClass.PropertySetProperties.OrderHeader,  _
                    d._OrderHeader,  _
                    Sub(i, ev)
                        i.OrderHeader = ev
                    End Sub, _
                v)
            End Sub


            Private Shared Sub _OrderHeader_Refresh(ByVal d As LightSwitchApplication.OrderDetail.DetailsClass)
                d.RefreshNavigationProperty(Of LightSwitchApplication.OrderHeader)(LightSwitchApplication.OrderDetail.DetailsClass.PropertySetProperties.OrderHeader, d._OrderHeader)
            End Sub


            Private Shared Sub _OrderHeader_OnValueChanged(ByVal e As LightSwitchApplication.OrderDetail)

            End Sub

        End Class
        ''' <summary>
        ''' Capture typed information about the implementation shape. Anything that
        ''' implements an IEntityObject may be used as an Implementation with
        ''' OrderDetails.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1019")> _
        Public Interface IImplementation
            Inherits Global.Microsoft.LightSwitch.Internal.IEntityImplementation

            Property Id() As Integer
            Property UnitPrice() As Decimal
            Property Quantity() As Integer
            Property Discount() As Decimal

            Property Product() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation
            Property OrderHeader() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation
        End Interface
    End Class


End Class
