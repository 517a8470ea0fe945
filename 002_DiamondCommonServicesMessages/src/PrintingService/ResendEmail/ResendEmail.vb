' Carries a request to resend email. The caller puts the forms to resend in PrintForms, says
' whether to resend by form category, and sends Request. The reply's ResponseData adds no members
' beyond ResponseDataBase.
Imports Diamond.Common.Objects.Printing

Namespace PrintingService.ResendEmail

    ''' <summary>
    ''' KnownType registers PrintForm with the serializer, so PrintForm items in PrintForms are
    ''' accepted when the message is read.
    ''' </summary>
    <Runtime.Serialization.DataContract>
    <Runtime.Serialization.KnownType(GetType(PrintForm))>
    Public Class RequestData
        Inherits RequestDataBase

        <Runtime.Serialization.DataMember(Name:="PrintForms", EmitDefaultValue:=False)>
        Private m_PrintForms As InsCollection(Of PrintForm)

        ''' <summary>
        ''' False is the Boolean default, so this flag is never written when False. A missing
        ''' element and an explicit False both arrive as False.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ResendEmailByFormCategory", EmitDefaultValue:=False)>
        Private m_ResendEmailByFormCategory As Boolean

        Public Property PrintForms As InsCollection(Of PrintForm)
            Get
                Return m_PrintForms
            End Get
            Set(ByVal Value As InsCollection(Of PrintForm))
                m_PrintForms = Value
            End Set
        End Property

        Public Property ResendEmailByFormCategory As Boolean
            Get
                Return m_ResendEmailByFormCategory
            End Get
            Set(ByVal Value As Boolean)
                m_ResendEmailByFormCategory = Value
            End Set
        End Property

        ''' <summary>
        ''' The serializer calls these three hooks before writing, after writing and after reading.
        ''' Their bodies are empty, so the fields are sent and received exactly as set.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
        End Sub

        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
        End Sub

        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
        End Sub

    End Class

    ''' <summary>
    ''' This class has no members of its own, so the reply carries only what ResponseDataBase
    ''' defines.
    ''' </summary>
    <Runtime.Serialization.DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Services"

#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="ResendEmail.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="ResendEmail.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
