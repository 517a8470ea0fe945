' Holds the person making a request as a data contract: last, first and middle name, RequesterID,
' phone and email. The entity constructor copies the name parts plus the first phone and first
' email it finds, and leaves RequesterID for the caller to set. As in the other types here, blank
' strings are omitted on serializing. Nothing strings are set back to String.Empty after
' serializing and after deserializing.
Namespace Objects.ThirdParty.Metro
    <System.Serializable()>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.metroreporting.com", Name:="RequesterName")>
    Public Class RequesterName

#Region "Properties"

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="Last")>
        Private m_Last As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="First")>
        Private m_First As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="Middle")>
        Private m_Middle As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="RequesterID")>
        Private m_RequesterID As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="Phone")>
        Private m_Phone As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="EmailAddress")>
        Private m_EmailAddress As String = String.Empty

        ''' <summary>
        ''' Has no body because the field initializers already give each string String.Empty.
        ''' </summary>
        Sub New()
        End Sub

        ''' <summary>
        ''' The entity must not be Nothing, as its Name is read at once. A Nothing Name, or a
        ''' Nothing or empty phone or email list, leaves the matching fields at String.Empty.
        ''' </summary>
        Sub New(entity As Diamond.Common.Objects.Entity)
            Me.New()
            ' Name parts are copied as they are. A Nothing part stays Nothing until a
            ' serialization callback replaces it.
            If entity.Name IsNot Nothing Then
                Me.Last = entity.Name.LastName
                Me.Middle = entity.Name.MiddleName
                Me.First = entity.Name.FirstName
            End If

            ' Only the first phone is used: with two phones, the one at index 0 is sent and the
            ' other is ignored. The Count check keeps Item(0) from being read on an empty list.
            If entity.Phones IsNot Nothing AndAlso entity.Phones.Count > 0 Then
                Me.Phone = entity.Phones.Item(0).Number
            End If

            ' Email follows the same rule, taking the address of the first entry only.
            If entity.Emails IsNot Nothing AndAlso entity.Emails.Count > 0 Then
                Me.EmailAddress = entity.Emails.Item(0).Address
            End If
        End Sub

        Public Property Last() As String
            Get
                Return Me.m_Last
            End Get
            Set
                Me.m_Last = value
            End Set
        End Property

        Public Property First() As String
            Get
                Return Me.m_First
            End Get
            Set
                Me.m_First = value
            End Set
        End Property


        Public Property Middle() As String
            Get
                Return Me.m_Middle
            End Get
            Set
                Me.m_Middle = value
            End Set
        End Property

        Public Property RequesterID() As String
            Get
                Return Me.m_RequesterID
            End Get
            Set
                Me.m_RequesterID = value
            End Set
        End Property

        Public Property Phone() As String
            Get
                Return Me.m_Phone
            End Get
            Set
                Me.m_Phone = value
            End Set
        End Property

        Public Property EmailAddress() As String
            Get
                Return Me.m_EmailAddress
            End Get
            Set
                Me.m_EmailAddress = value
            End Set
        End Property

#End Region
#Region "Serialization Methods"
        ''' <summary>
        ''' Before writing, Nothing, empty or whitespace strings become Nothing so they are left
        ''' out. For example, a requester with no email sends no EmailAddress element.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializingAttribute()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Last) Then Me.m_Last = Nothing
            If String.IsNullOrWhiteSpace(Me.m_First) Then Me.m_First = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Middle) Then Me.m_Middle = Nothing
            If String.IsNullOrWhiteSpace(Me.m_RequesterID) Then Me.m_RequesterID = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Phone) Then Me.m_Phone = Nothing
            If String.IsNullOrWhiteSpace(Me.m_EmailAddress) Then Me.m_EmailAddress = Nothing
        End Sub

        ''' <summary>
        ''' After writing, String.Empty replaces Nothing so the object is usable again.
        ''' Whitespace-only text is not restored.
        ''' </summary>
        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_Last Is Nothing Then Me.m_Last = String.Empty
            If Me.m_First Is Nothing Then Me.m_First = String.Empty
            If Me.m_Middle Is Nothing Then Me.m_Middle = String.Empty
            If Me.m_RequesterID Is Nothing Then Me.m_RequesterID = String.Empty
            If Me.m_Phone Is Nothing Then Me.m_Phone = String.Empty
            If Me.m_EmailAddress Is Nothing Then Me.m_EmailAddress = String.Empty
        End Sub

        ''' <summary>
        ''' After reading, members missing from the input are Nothing because initializers did not
        ''' run. This step sets them to String.Empty.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_Last Is Nothing Then Me.m_Last = String.Empty
            If Me.m_First Is Nothing Then Me.m_First = String.Empty
            If Me.m_Middle Is Nothing Then Me.m_Middle = String.Empty
            If Me.m_RequesterID Is Nothing Then Me.m_RequesterID = String.Empty
            If Me.m_Phone Is Nothing Then Me.m_Phone = String.Empty
            If Me.m_EmailAddress Is Nothing Then Me.m_EmailAddress = String.Empty
        End Sub

#End Region

    End Class
End Namespace
