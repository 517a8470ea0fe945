Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.WriteLetter

Namespace AttachmentService.LoadWriteLetterDocuments

	#Region " Data "

	''' <summary>
	''' Has no members of its own, so only what RequestDataBase defines is sent.
	''' </summary>
	<DataContract()> Public Class RequestData
		Inherits RequestDataBase

        Public Sub New()
            MyBase.New()

        End Sub
    End Class

    ''' <summary>
    ''' Response that carries the letter documents. The KnownType entry lets the serializer resolve
    ''' WordDocs items.
    ''' </summary>
    <DataContract(), KnownType(GetType(WordDocs))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Documents", EmitDefaultValue:=False)> Private m_Documents As InsCollection(Of WordDocs)

        ''' <summary>
        ''' Read-only, so callers fill the returned collection instead of replacing it. The
        ''' serializer reads and writes the private field directly, so deserialization works without
        ''' a setter. Never returns Nothing.
        ''' </summary>
        Public ReadOnly Property Documents() As InsCollection(Of WordDocs)
            Get
                If (Me.m_Documents Is Nothing) Then Me.m_Documents = New InsCollection(Of WordDocs)
                Return Me.m_Documents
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

    ''' <summary>
    ''' The wrapper names are part of the wire contract and must match on both ends.
    ''' </summary>
    <MessageContract(WrapperName:="LoadWriteLetterDocuments.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadWriteLetterDocuments.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
