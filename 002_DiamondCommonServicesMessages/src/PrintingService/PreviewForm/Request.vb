' Describes a form to preview: a PolicyFormView item, the policy and its image number, and a
' FormVersion from the static system data. Request wraps the data as PreviewForm.Request. Every
' member is Protected and omitted at its default, so a Nothing object or a 0 id is simply absent
' from the message.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports Diamond.Common.Objects.Policy.PolicyForms

Namespace PrintingService.PreviewForm

Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' A Nothing form item is omitted, and the receiver then reads the form item as Nothing.
    ''' </summary>
    <DataMember(Name:="PolicyFormItem", EmitDefaultValue:=False)> _
    Protected m_PolicyFormItem As PolicyFormView

    Public Property PolicyFormItem As PolicyFormView
        Get
            Return m_PolicyFormItem
        End Get
        Set(value As PolicyFormView)
            m_PolicyFormItem = value
        End Set
    End Property

    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
    Protected m_PolicyId As Integer

    Public Property PolicyId As Integer
        Get
            Return m_PolicyId
        End Get
        Set(value As Integer)
            m_PolicyId = value
        End Set
    End Property

    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
    Protected m_PolicyImageNum As Integer

    Public Property PolicyImageNum As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(value As Integer)
            m_PolicyImageNum = value
        End Set
    End Property

    ''' <summary>
    ''' FormVersion is fully qualified through Global to the StaticDataManager system-data type. A
    ''' Nothing version is left out of the message.
    ''' </summary>
    <DataMember(Name:="FormVersion", EmitDefaultValue:=False)> _
    Protected m_FormVersion As Global.Diamond.Common.StaticDataManager.Objects.SystemData.FormVersion

    Public Property FormVersion As Global.Diamond.Common.StaticDataManager.Objects.SystemData.FormVersion
        Get
            Return m_FormVersion
        End Get
        Set(value As Global.Diamond.Common.StaticDataManager.Objects.SystemData.FormVersion)
            m_FormVersion = value
        End Set
    End Property

End Class

<MessageContract(WrapperName:="PreviewForm.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

End Namespace
