' Sends a coverage code id together with a CompanyStateLobId and receives a ComboData2 collection
' named SubCoverageList. The request carries two ids where the coverage request carries one. The
' response follows the same lazy-collection and known-type pattern as the coverage list. Request
' and Response bind these data classes to the base message types and set the wrapper names.
Imports System.ServiceModel

Namespace ClaimsService.LoadClaimSubCoverages

    <Runtime.Serialization.DataContract>
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' A coverage code id of 0 is dropped from the message and arrives as 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)>
        Private m_CoverageCodeId As Integer

        ''' <summary>
        ''' Serialized as CompanyStateLobId with a lowercase ob, unlike the CompanyStateLOBId member
        ''' of the coverage request. XML element names are case-sensitive, so the two are not
        ''' interchangeable.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Private m_CompanyStateLobId As Integer

        Public Property CoverageCodeId() As Integer
            Get
                Return (Me.m_CoverageCodeId)
            End Get
            Set(ByVal value As Integer)
                Me.m_CoverageCodeId = value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return (Me.m_CompanyStateLobId)
            End Get
            Set(ByVal value As Integer)
                Me.m_CompanyStateLobId = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract>
    <Runtime.Serialization.KnownType(GetType(Objects.ComboData2))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <Runtime.Serialization.DataMember(Name:="SubCoverageList", EmitDefaultValue:=False)>
        Private m_SubCoverageList As Objects.InsCollection(Of Objects.ComboData2)

        Public Property SubCoverageList() As Objects.InsCollection(Of Objects.ComboData2)
            Get
                ' Creating the list on first read means the getter never returns Nothing, though
                ' the field itself is omitted from the message until it is touched.
                If (Me.m_SubCoverageList Is Nothing) Then
                    Me.m_SubCoverageList = New Objects.InsCollection(Of Objects.ComboData2)
                End If
                Return Me.m_SubCoverageList
            End Get
            Set(ByVal Value As Objects.InsCollection(Of Objects.ComboData2))
                Me.m_SubCoverageList = Value
            End Set
        End Property


        ''' <summary>
        ''' Invoked by the serializer just before the response is written.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadClaimSubCoverages.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadClaimSubCoverages.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class


End Namespace
