' Carries an appraiser id and a display name read from the vntKey and vntText columns, serialized
' as AppraiserId and DisplayName. Its three callbacks work as a pair around m_DisplayName. A blank
' name becomes Nothing so it is omitted when written, and Nothing becomes String.Empty after
' writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Appraisal

    ''' <summary>Contains ClaimAppraisalName (Appraiser) information</summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimAppraiserName")>
    Public Class AppraiserName
        Inherits InsObject

#Region "Fields"

        <DataField("vntKey"),
         DataMember(Name:="AppraiserId", EmitDefaultValue:=False)>
        Protected m_AppraiserId As Integer

        <DataField("vntText"),
        DataMember(Name:="DisplayName", EmitDefaultValue:=False)>
        Protected m_DisplayName As String

#End Region

#Region "Properties"

        Public Property AppraiserId As Integer
            Get
                Return m_AppraiserId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_AppraiserId, value, "AppraiserId", True)
            End Set
        End Property

        Public Property DisplayName As String
            Get
                Return m_DisplayName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_DisplayName, value, "DisplayName", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' For example, a DisplayName of " " is written as absent and reads back as String.Empty,
        ''' both in this object and at the receiver.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A payload without DisplayName leaves the field Nothing until this line sets it to
            ' String.Empty.
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
        End Sub
    End Class

End Namespace
