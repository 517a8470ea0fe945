' Sends one claim control id and receives the matching personnel and offices as two collections,
' plus a success flag. ResponseData exposes both collections through getters that create an empty
' collection on first read, so callers can add to them without a null check. The known-type
' attributes let the data contract serializer accept ClaimPersonnel and Office instances inside
' those collections. Request and Response only bind the data classes to the base message types and
' set the wrapper names.
Imports System.ServiceModel

Namespace ClaimsService.LoadClaimControlPersonnelForControl

    <Runtime.Serialization.DataContract>
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' A zero id is not emitted, so the service sees the same 0 whether it was set to zero or
        ''' never set.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        ''' <summary>
        ''' Get/set the ClaimControlid.
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                Return (Me.m_ClaimControlId)
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimControlId = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract>
    <Runtime.Serialization.KnownType(GetType(Objects.Claims.Personnel.ClaimPersonnel))>
    <Runtime.Serialization.KnownType(GetType(Objects.Claims.Office))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The DataMember Name fixes the wire name as ClaimOffices, so renaming this field leaves
        ''' the message unchanged.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimOffices", EmitDefaultValue:=False)>
        Private m_OfficeDataItems As Objects.InsCollection(Of Objects.Claims.Office)

        <Runtime.Serialization.DataMember(Name:="ClaimPersonnel", EmitDefaultValue:=False)>
        Private m_DataItems As Objects.InsCollection(Of Objects.Claims.Personnel.ClaimPersonnel)

        <Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property ClaimOffices() As Objects.InsCollection(Of Objects.Claims.Office)
            Get
                ' The serializer writes fields, not properties, so a collection that is never read
                ' or assigned stays Nothing and is left out of the message. On the receiving side,
                ' the first read then yields an empty collection instead of Nothing.
                If (Me.m_OfficeDataItems Is Nothing) Then
                    Me.m_OfficeDataItems = New Objects.InsCollection(Of Objects.Claims.Office)
                End If
                Return Me.m_OfficeDataItems
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.Claims.Office))
                Me.m_OfficeDataItems = value
            End Set
        End Property

        Public Property ClaimPersonnel() As Objects.InsCollection(Of Objects.Claims.Personnel.ClaimPersonnel)
            Get
                If (Me.m_DataItems Is Nothing) Then
                    Me.m_DataItems = New Objects.InsCollection(Of Objects.Claims.Personnel.ClaimPersonnel)
                End If
                Return Me.m_DataItems
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.Claims.Personnel.ClaimPersonnel))
                ' Assigning Nothing is allowed; the next read replaces it with a fresh empty
                ' collection.
                Me.m_DataItems = value
            End Set
        End Property

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer calls this just before writing the object, while the collection fields
        ''' may still be Nothing.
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

    <MessageContract(WrapperName:="LoadClaimControlPersonnelForControl.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadClaimControlPersonnelForControl.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
