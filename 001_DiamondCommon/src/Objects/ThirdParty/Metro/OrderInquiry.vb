' Carries one order inquiry as a data contract with pass-through properties: ClaimNumber, TransID,
' ControlNumber, RequestType, Include_PDF as text, and the DOL date. It uses the same blank-string
' handling as the other types in this namespace. Before serializing, Nothing, empty or whitespace
' strings become Nothing so they are omitted. After serializing and after deserializing, Nothing
' strings become String.Empty.
Namespace Objects.ThirdParty.Metro
    <System.Serializable()>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.metroreporting.com", Name:="OrderInquiry")>
    Public Class OrderInquiry

#Region "Properties"

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="ClaimNumber")>
        Private m_ClaimNumber As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="TransID")>
        Private m_TransID As String = String.Empty

        ''' <summary>
        ''' DOL starts at 1/1/1800, not Date's default, so it is always written even when never set.
        ''' It is the only member that is not a string, and the callbacks leave it alone.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="DOL")>
        Private m_DOL As Date = #1/1/1800#

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="RequestType")>
        Private m_RequestType As String = String.Empty

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="ControlNumber")>
        Private m_ControlNumber As String = String.Empty

        ''' <summary>
        ''' Include_PDF is plain text and nothing here checks its value. Any non-blank string that
        ''' is set is sent as it is.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="Include_PDF")>
        Private m_Include_PDF As String = String.Empty

        Public Property ClaimNumber() As String
            Get
                Return Me.m_ClaimNumber
            End Get
            Set
                Me.m_ClaimNumber = value
            End Set
        End Property

        Public Property TransID() As String
            Get
                Return Me.m_TransID
            End Get
            Set
                Me.m_TransID = value
            End Set
        End Property

        Public Property DOL() As Date
            Get
                Return Me.m_DOL
            End Get
            Set
                Me.m_DOL = value
            End Set
        End Property

        Public Property RequestType() As String
            Get
                Return Me.m_RequestType
            End Get
            Set
                Me.m_RequestType = value
            End Set
        End Property

        Public Property ControlNumber() As String
            Get
                Return Me.m_ControlNumber
            End Get
            Set
                Me.m_ControlNumber = value
            End Set
        End Property

        Public Property Include_PDF() As String
            Get
                Return Me.m_Include_PDF
            End Get
            Set
                Me.m_Include_PDF = value
            End Set
        End Property

#End Region
#Region "Serialization Methods"
        ''' <summary>
        ''' Blank-to-Nothing step before writing. For example, ControlNumber = " " is omitted from
        ''' the output rather than sent as a space.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializingAttribute()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_ClaimNumber) Then Me.m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(Me.m_TransID) Then Me.m_TransID = Nothing
            If String.IsNullOrWhiteSpace(Me.m_RequestType) Then Me.m_RequestType = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ControlNumber) Then Me.m_ControlNumber = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Include_PDF) Then Me.m_Include_PDF = Nothing
        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing, so a whitespace-only value set before serializing
        ''' is not recovered.
        ''' </summary>
        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_ClaimNumber Is Nothing Then Me.m_ClaimNumber = String.Empty
            If Me.m_TransID Is Nothing Then Me.m_TransID = String.Empty
            If Me.m_RequestType Is Nothing Then Me.m_RequestType = String.Empty
            If Me.m_ControlNumber Is Nothing Then Me.m_ControlNumber = String.Empty
            If Me.m_Include_PDF Is Nothing Then Me.m_Include_PDF = String.Empty
        End Sub

        ''' <summary>
        ''' After reading, fields absent from the input are Nothing, since initializers do not run
        ''' during deserialization. This step sets them back to String.Empty.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_ClaimNumber Is Nothing Then Me.m_ClaimNumber = String.Empty
            If Me.m_TransID Is Nothing Then Me.m_TransID = String.Empty
            If Me.m_RequestType Is Nothing Then Me.m_RequestType = String.Empty
            If Me.m_ControlNumber Is Nothing Then Me.m_ControlNumber = String.Empty
            If Me.m_Include_PDF Is Nothing Then Me.m_Include_PDF = String.Empty
        End Sub

#End Region

    End Class
End Namespace
