Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.WriteLetter

Namespace AttachmentService.LoadExistingTemplateFields

    #Region " Data "

    ''' <summary>
    ''' Request for the fields of one existing template.
    ''' </summary>
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' 0 is omitted and read back as 0, so the receiver cannot tell an unset TemplateId from 0.
        ''' </summary>
        <DataMember(Name := "TemplateId", EmitDefaultValue := False)> Private m_TemplateId As Integer
        Public Property TemplateId() As Integer
            Get
                Return Me.m_TemplateId
            End Get
            Set(ByVal Value As Integer)
                Me.m_TemplateId = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The KnownType entry lets the serializer resolve WordTemplateField items in Fields.
    ''' </summary>
    <DataContract(), KnownType(GetType(WordTemplateField))> Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name := "Fields", EmitDefaultValue := False)> Private m_Fields As InsCollection(Of WordTemplateField)
        ''' <summary>
        ''' Read-only and never Nothing, so callers add to the returned collection. An empty result
        ''' read from here is written as an empty element, while one never touched is omitted.
        ''' </summary>
        Public ReadOnly Property Fields() As InsCollection(Of WordTemplateField)
            Get
                If (Me.m_Fields Is Nothing) Then Me.m_Fields = New InsCollection(Of WordTemplateField)
                Return Me.m_Fields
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

    <MessageContract(WrapperName:="LoadExistingTemplateFields.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadExistingTemplateFields.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
