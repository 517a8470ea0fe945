Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.WriteLetter

Namespace AttachmentService.LoadAllExistingTemplates

    #Region " Data "

    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Always written, including -1. An incoming request without Level yields 0 rather than -1,
        ''' because initializers do not run on deserialization.
        ''' </summary>
        <DataMember(Name := "Level", EmitDefaultValue := True)> Private m_Level As Integer = -1
        Public Property Level() As Integer
            Get
                Return Me.m_Level
            End Get
            Set(ByVal Value As Integer)
                Me.m_Level = Value
            End Set
        End Property
    End Class

    <DataContract(), KnownType(GetType(WordTemplate))> Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The wire name is "Attachment", not "Templates". Clients match on that name, so changing
        ''' it breaks them.
        ''' </summary>
        <DataMember(Name := "Attachment", EmitDefaultValue := False)> Private m_Templates As InsCollection(Of WordTemplate)
        ''' <summary>
        ''' Read-only and never Nothing, so callers fill the returned collection. The serializer
        ''' uses the private field, so deserialization does not need a setter.
        ''' </summary>
        Public ReadOnly Property Templates() As InsCollection(Of WordTemplate)
            Get
                If (Me.m_Templates Is Nothing) Then Me.m_Templates = New InsCollection(Of WordTemplate)
                Return Me.m_Templates
            End Get
        End Property

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            '=================================================================================================================
            '================= Anything added to this method, must be added regardless of the Command Handling mode==========
            '=================================================================================================================
        End Sub
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'if we changed serialization above, must return the data back into its original state
            '=================================================================================================================
            '================= Anything added to this method, must be added regardless of the Command Handling mode==========
            '=================================================================================================================
        End Sub
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'if we serialized above, must return the data back into its original state
            '=================================================================================================================
            '================= Anything added to this method, must be added regardless of the Command Handling mode==========
            '=================================================================================================================
        End Sub
    End Class

#End Region

    <MessageContract(WrapperName:="LoadAllExistingTemplates.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAllExistingTemplates.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
