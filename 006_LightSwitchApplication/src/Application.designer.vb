Option Strict Off
Imports System
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Extensions
Imports Microsoft.LightSwitch.Details
Imports Microsoft.LightSwitch.Details.Framework
Imports Microsoft.LightSwitch.Details.Framework.Base
Imports Microsoft.LightSwitch.Framework.Base
Imports Microsoft.LightSwitch.Framework.Client
Imports Microsoft.LightSwitch.Model
Imports Microsoft.LightSwitch.Runtime


<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Public NotInheritable Class Application
    Inherits Global.Microsoft.LightSwitch.Framework.Client.ClientApplication(Of LightSwitchApplication.Application, Application.DetailsClass, DataWorkspace)
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New(ByVal applicationDefinition As Global.Microsoft.LightSwitch.Model.IApplicationDefinition)
        MyBase.New(applicationDefinition)
        Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, Application.DetailsClass).Initialize(Me)
    End Sub
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Public Shadows Shared ReadOnly Property Current() As Global.LightSwitchApplication.Application
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return CType(Global.Microsoft.LightSwitch.Framework.Client.ClientApplication(Of LightSwitchApplication.Application, Application.DetailsClass).Current,Global.LightSwitchApplication.Application)
        End Get
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub ShowCreateNewProduct()
        DirectCast(Me.Details,Global.Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowCreateNewProduct)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub ShowSearchProduct_Sales_for_1997()
        DirectCast(Me.Details,Global.Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowSearchProduct_Sales_for_1997)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub ShowCategoriesListDetail()
        DirectCast(Me.Details,Global.Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowCategoriesListDetail)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, Application.DetailsClass, Application.DetailsClass.PropertySet, Application.DetailsClass.CommandSet, Application.DetailsClass.MethodSet)
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __ApplicationEntry As Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, Application.DetailsClass).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, Application.DetailsClass).Entry(AddressOf LightSwitchApplication.Application.DetailsClass.__Application_Initialized, AddressOf LightSwitchApplication.Application.DetailsClass.__Application_LoggedIn)
        
        Private _ShowCreateNewProductMethod As Global.Microsoft.LightSwitch.Details.Framework.ApplicationMethod(Of LightSwitchApplication.Application, Application.DetailsClass).Data
        Private _ShowSearchProduct_Sales_for_1997Method As Global.Microsoft.LightSwitch.Details.Framework.ApplicationMethod(Of LightSwitchApplication.Application, Application.DetailsClass).Data
        Private _ShowCategoriesListDetailMethod As Global.Microsoft.LightSwitch.Details.Framework.ApplicationMethod(Of LightSwitchApplication.Application, Application.DetailsClass).Data
        Private _ShowCreateNewProductCommand As Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationCommand(Of LightSwitchApplication.Application, Application.DetailsClass).Data
        Private _ShowSearchProduct_Sales_for_1997Command As Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationCommand(Of LightSwitchApplication.Application, Application.DetailsClass).Data
        Private _ShowCategoriesListDetailCommand As Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationCommand(Of LightSwitchApplication.Application, Application.DetailsClass).Data
        
        Shared Sub New()
            Dim c1 = Application.DetailsClass.CommandSetProperties.ShowCreateNewProduct
            Dim m1 = Application.DetailsClass.MethodSetProperties.ShowCreateNewProduct
        End Sub
        
        Private Shared Sub __Application_Initialized(ByVal a As LightSwitchApplication.Application)
            
        End Sub
        
        Private Shared Sub __Application_LoggedIn(ByVal a As LightSwitchApplication.Application)
            
        End Sub
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Shadows ReadOnly Property Properties() As LightSwitchApplication.Application.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        Public Shadows ReadOnly Property Commands() As LightSwitchApplication.Application.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        Public Shadows ReadOnly Property Methods() As LightSwitchApplication.Application.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        Protected Overrides Function CreateScreen(ByVal screenName As String, ByVal ParamArray args() As Object) As Global.Microsoft.LightSwitch.Client.IScreenObject
            Select Case screenName
                Case "CreateNewProduct"
                    Return LightSwitchApplication.CreateNewProduct.CreateInstance
                Case "SearchProduct_Sales_for_1997"
                    Return LightSwitchApplication.SearchProduct_Sales_for_1997.CreateInstance
                Case "CategoriesListDetail"
                    Return LightSwitchApplication.CategoriesListDetail.CreateInstance
                Case Else
                    Return MyBase.CreateScreen(screenName, args)
            End Select
        End Function
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationPropertySet(Of LightSwitchApplication.Application, Application.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationCommandSet(Of LightSwitchApplication.Application, Application.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
            Public ReadOnly Property ShowCreateNewProduct() As Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationCommand(Of LightSwitchApplication.Application, Application.DetailsClass)
                Get
                    Return CType(MyBase.GetItem(Application.DetailsClass.CommandSetProperties.ShowCreateNewProduct), Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationCommand(Of LightSwitchApplication.Application, Application.DetailsClass))
                End Get
            End Property
            
            Public ReadOnly Property ShowSearchProduct_Sales_for_1997() As Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationCommand(Of LightSwitchApplication.Application, Application.DetailsClass)
                Get
                    Return CType(MyBase.GetItem(Application.DetailsClass.CommandSetProperties.ShowSearchProduct_Sales_for_1997), Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationCommand(Of LightSwitchApplication.Application, Application.DetailsClass))
                End Get
            End Property
            
            Public ReadOnly Property ShowCategoriesListDetail() As Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationCommand(Of LightSwitchApplication.Application, Application.DetailsClass)
                Get
                    Return CType(MyBase.GetItem(Application.DetailsClass.CommandSetProperties.ShowCategoriesListDetail), Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationCommand(Of LightSwitchApplication.Application, Application.DetailsClass))
                End Get
            End Property
            
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationMethodSet(Of LightSwitchApplication.Application, Application.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
            Public ReadOnly Property ShowCreateNewProduct() As Global.Microsoft.LightSwitch.Details.Framework.ApplicationMethod(Of LightSwitchApplication.Application, Application.DetailsClass)
                Get
                    Return CType(MyBase.GetItem(Application.DetailsClass.MethodSetProperties.ShowCreateNewProduct), Global.Microsoft.LightSwitch.Details.Framework.ApplicationMethod(Of LightSwitchApplication.Application, Application.DetailsClass))
                End Get
            End Property
            
            Public ReadOnly Property ShowSearchProduct_Sales_for_1997() As Global.Microsoft.LightSwitch.Details.Framework.ApplicationMethod(Of LightSwitchApplication.Application, Application.DetailsClass)
                Get
                    Return CType(MyBase.GetItem(Application.DetailsClass.MethodSetProperties.ShowSearchProduct_Sales_for_1997), Global.Microsoft.LightSwitch.Details.Framework.ApplicationMethod(Of LightSwitchApplication.Application, Application.DetailsClass))
                End Get
            End Property
            
            Public ReadOnly Property ShowCategoriesListDetail() As Global.Microsoft.LightSwitch.Details.Framework.ApplicationMethod(Of LightSwitchApplication.Application, Application.DetailsClass)
                Get
                    Return CType(MyBase.GetItem(Application.DetailsClass.MethodSetProperties.ShowCategoriesListDetail), Global.Microsoft.LightSwitch.Details.Framework.ApplicationMethod(Of LightSwitchApplication.Application, Application.DetailsClass))
                End Get
            End Property
            
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend NotInheritable Class PropertySetProperties
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend NotInheritable Class CommandSetProperties
            Public Shared ReadOnly ShowCreateNewProduct As New Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationCommand(Of LightSwitchApplication.Application, Application.DetailsClass).Entry("ShowCreateNewProduct", _
                        New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of LightSwitchApplication.Application.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationCommand(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass).Data)(AddressOf _ShowCreateNewProduct_Stub), _
                        AddressOf _ShowCreateNewProduct_CreateExecutableObject)
            
            Public Shared ReadOnly ShowSearchProduct_Sales_for_1997 As New Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationCommand(Of LightSwitchApplication.Application, Application.DetailsClass).Entry("ShowSearchProduct_Sales_for_1997", _
                        New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of LightSwitchApplication.Application.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationCommand(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass).Data)(AddressOf _ShowSearchProduct_Sales_for_1997_Stub), _
                        AddressOf _ShowSearchProduct_Sales_for_1997_CreateExecutableObject)
            
            Public Shared ReadOnly ShowCategoriesListDetail As New Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationCommand(Of LightSwitchApplication.Application, Application.DetailsClass).Entry("ShowCategoriesListDetail", _
                        New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of LightSwitchApplication.Application.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationCommand(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass).Data)(AddressOf _ShowCategoriesListDetail_Stub), _
                        AddressOf _ShowCategoriesListDetail_CreateExecutableObject)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
            Private Shared Sub _ShowCreateNewProduct_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Application.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationCommand(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass).Data), ByVal d As LightSwitchApplication.Application.DetailsClass, ByVal sf As Object)
                c(d, d._ShowCreateNewProductCommand, sf)
            End Sub
            
            Private Shared Function _ShowCreateNewProduct_CreateExecutableObject(ByVal d As LightSwitchApplication.Application.DetailsClass) As Global.Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowCreateNewProduct.CreateInvocation()
            End Function
            
            Private Shared Sub _ShowSearchProduct_Sales_for_1997_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Application.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationCommand(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass).Data), ByVal d As LightSwitchApplication.Application.DetailsClass, ByVal sf As Object)
                c(d, d._ShowSearchProduct_Sales_for_1997Command, sf)
            End Sub
            
            Private Shared Function _ShowSearchProduct_Sales_for_1997_CreateExecutableObject(ByVal d As LightSwitchApplication.Application.DetailsClass) As Global.Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowSearchProduct_Sales_for_1997.CreateInvocation()
            End Function
            
            Private Shared Sub _ShowCategoriesListDetail_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Application.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Base.ApplicationCommand(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass).Data), ByVal d As LightSwitchApplication.Application.DetailsClass, ByVal sf As Object)
                c(d, d._ShowCategoriesListDetailCommand, sf)
            End Sub
            
            Private Shared Function _ShowCategoriesListDetail_CreateExecutableObject(ByVal d As LightSwitchApplication.Application.DetailsClass) As Global.Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowCategoriesListDetail.CreateInvocation()
            End Function
            
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend NotInheritable Class MethodSetProperties
            Public Shared ReadOnly ShowCreateNewProduct As New Global.Microsoft.LightSwitch.Details.Framework.ApplicationMethod(Of LightSwitchApplication.Application, Application.DetailsClass).Entry("ShowCreateNewProduct", _
                        New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of LightSwitchApplication.Application.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.ApplicationMethod(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass).Data)(AddressOf _ShowCreateNewProduct_Stub), _
                        AddressOf _ShowCreateNewProduct_CanInvoke, _
                        AddressOf _ShowCreateNewProduct_InvokeMethod)
            
            Public Shared ReadOnly ShowSearchProduct_Sales_for_1997 As New Global.Microsoft.LightSwitch.Details.Framework.ApplicationMethod(Of LightSwitchApplication.Application, Application.DetailsClass).Entry("ShowSearchProduct_Sales_for_1997", _
                        New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of LightSwitchApplication.Application.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.ApplicationMethod(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass).Data)(AddressOf _ShowSearchProduct_Sales_for_1997_Stub), _
                        AddressOf _ShowSearchProduct_Sales_for_1997_CanInvoke, _
                        AddressOf _ShowSearchProduct_Sales_for_1997_InvokeMethod)
            
            Public Shared ReadOnly ShowCategoriesListDetail As New Global.Microsoft.LightSwitch.Details.Framework.ApplicationMethod(Of LightSwitchApplication.Application, Application.DetailsClass).Entry("ShowCategoriesListDetail", _
                        New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of LightSwitchApplication.Application.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.ApplicationMethod(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass).Data)(AddressOf _ShowCategoriesListDetail_Stub), _
                        AddressOf _ShowCategoriesListDetail_CanInvoke, _
                        AddressOf _ShowCategoriesListDetail_InvokeMethod)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
            Private Shared Sub _ShowCreateNewProduct_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Application.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.ApplicationMethod(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass).Data), ByVal d As LightSwitchApplication.Application.DetailsClass, ByVal sf As Object)
                c(d, d._ShowCreateNewProductMethod, sf)
            End Sub
            
            Private Shared Function _ShowCreateNewProduct_CanInvoke(ByVal d As LightSwitchApplication.Application.DetailsClass, ByVal args As Global.System.Collections.ObjectModel.ReadOnlyCollection(Of Object), ByVal ex As Global.System.Exception) As Global.System.Exception
                Return If((True = False), ex, Nothing)
            End Function
            
            Private Shared Sub _ShowCreateNewProduct_InvokeMethod(ByVal d As LightSwitchApplication.Application.DetailsClass, ByVal args As Global.System.Collections.ObjectModel.ReadOnlyCollection(Of Object))
                Dim executeLocally As Boolean = Nothing
                If Not executeLocally Then
                    d.ShowScreen("LightSwitchApplication:CreateNewProduct", AddressOf LightSwitchApplication.CreateNewProduct.CreateInstance, args)
                End If
            End Sub
            
            Private Shared Sub _ShowSearchProduct_Sales_for_1997_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Application.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.ApplicationMethod(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass).Data), ByVal d As LightSwitchApplication.Application.DetailsClass, ByVal sf As Object)
                c(d, d._ShowSearchProduct_Sales_for_1997Method, sf)
            End Sub
            
            Private Shared Function _ShowSearchProduct_Sales_for_1997_CanInvoke(ByVal d As LightSwitchApplication.Application.DetailsClass, ByVal args As Global.System.Collections.ObjectModel.ReadOnlyCollection(Of Object), ByVal ex As Global.System.Exception) As Global.System.Exception
                Return If((True = False), ex, Nothing)
            End Function
            
            Private Shared Sub _ShowSearchProduct_Sales_for_1997_InvokeMethod(ByVal d As LightSwitchApplication.Application.DetailsClass, ByVal args As Global.System.Collections.ObjectModel.ReadOnlyCollection(Of Object))
                Dim executeLocally As Boolean = Nothing
                If Not executeLocally Then
                    d.ShowScreen("LightSwitchApplication:SearchProduct_Sales_for_1997", AddressOf LightSwitchApplication.SearchProduct_Sales_for_1997.CreateInstance, args)
                End If
            End Sub
            
            Private Shared Sub _ShowCategoriesListDetail_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Application.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.ApplicationMethod(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass).Data), ByVal d As LightSwitchApplication.Application.DetailsClass, ByVal sf As Object)
                c(d, d._ShowCategoriesListDetailMethod, sf)
            End Sub
            
            Private Shared Function _ShowCategoriesListDetail_CanInvoke(ByVal d As LightSwitchApplication.Application.DetailsClass, ByVal args As Global.System.Collections.ObjectModel.ReadOnlyCollection(Of Object), ByVal ex As Global.System.Exception) As Global.System.Exception
                Return If((True = False), ex, Nothing)
            End Function
            
            Private Shared Sub _ShowCategoriesListDetail_InvokeMethod(ByVal d As LightSwitchApplication.Application.DetailsClass, ByVal args As Global.System.Collections.ObjectModel.ReadOnlyCollection(Of Object))
                Dim executeLocally As Boolean = Nothing
                If Not executeLocally Then
                    d.ShowScreen("LightSwitchApplication:CategoriesListDetail", AddressOf LightSwitchApplication.CategoriesListDetail.CreateInstance, args)
                End If
            End Sub
            
        End Class
        
    End Class
    
End Class
