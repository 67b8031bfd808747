' Publishes the master-detail screen template through a MEF export, creating a new template object
' on every CreateScreenTemplate call.
Imports Microsoft.LightSwitch.Designers.ScreenTemplates.Model
Imports System.ComponentModel.Composition

''' <summary>
''' The Template attribute uses the same TemplateId constant that the template returns as
''' TemplateName, so the two identifiers always match.
''' </summary>
<Export(GetType(IScreenTemplateFactory))>
<Template(MasterDetailScreenTemplate.TemplateId)>
Class MasterDetailScreenTemplateFactory
    Implements IScreenTemplateFactory

    Public Function CreateScreenTemplate() As IScreenTemplate Implements IScreenTemplateFactory.CreateScreenTemplate
        Return New MasterDetailScreenTemplate
    End Function
End Class
