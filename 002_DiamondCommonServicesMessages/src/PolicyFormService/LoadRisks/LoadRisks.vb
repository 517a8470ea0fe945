' Carries a request for the risks attached to a policy's forms and a reply listing PolicyFormRisk
' items with a success flag, each in a message contract named for LoadRisks. Here the image number
' travels as a String. The request's serialization hooks keep that string non-null in memory while
' leaving blanks off the wire: before writing, blank text becomes Nothing so EmitDefaultValue
' drops it, and after writing and after reading, Nothing is turned back into String.Empty.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Policy.PolicyForms


Namespace PolicyFormService.LoadRisks

#Region " Request "

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False, Name:="PolicyId")>
        Private m_PolicyId As Integer
        ''' <summary>
        ''' Unlike the Integer image number in the other requests here, this one is text.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")>
        Private m_PolicyImageNum As String

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum As String
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As String)
                m_PolicyImageNum = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: a value of three spaces becomes Nothing here and is left out of the XML.
            ' The OnSerialized hook then leaves the sender holding an empty string, so the spaces
            ' are lost.
            If String.IsNullOrWhiteSpace(m_PolicyImageNum) Then m_PolicyImageNum = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_PolicyImageNum Is Nothing Then m_PolicyImageNum = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A message without PolicyImageNum deserializes to Nothing, which this turns into an
            ' empty string so readers need no null check.
            If m_PolicyImageNum Is Nothing Then m_PolicyImageNum = String.Empty
        End Sub


    End Class

#End Region

#Region " Response "


    ''' <summary>
    ''' Serializable is also present, but the data contract serializer follows DataContract, so only
    ''' the DataMember fields are sent.
    ''' </summary>
    <Serializable(),
        DataContract(),
       KnownType(GetType(PolicyForm)),
       KnownType(GetType(PolicyFormRisk))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False, Name:="Successful")>
        Private m_Successful As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="PolicyFormRisks")>
        Private m_PolicyFormRisks As InsCollection(Of PolicyFormRisk)

        Public Property Successful As Boolean
            Get
                Return m_Successful
            End Get
            Set(ByVal value As Boolean)
                m_Successful = value
            End Set
        End Property

        Public ReadOnly Property PolicyFormRisks As InsCollection(Of PolicyFormRisk)
            Get
                ' Created on first access so readers never see Nothing.
                If m_PolicyFormRisks Is Nothing Then m_PolicyFormRisks = New InsCollection(Of PolicyFormRisk)
                Return m_PolicyFormRisks
            End Get
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' nothing yet
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' nothing yet
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' nothing yet
        End Sub

    End Class

#End Region

#Region " Message Class "

    <MessageContract(WrapperName:="LoadRisks.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadRisks.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region


End Namespace
