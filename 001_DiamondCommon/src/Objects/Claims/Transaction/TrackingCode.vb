Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Extensions

Namespace Objects.Claims.Transaction
  ''' <summary>
  ''' Contains the information for a Claim Transaction Tracking Code.  A free form field 
  ''' used on claim transactions for additional custom reporting
  ''' </summary>
  <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimTransactionTrackingCode")>
  <DataTable("connection_company", "ClaimTransactionTrackingCode", "", "claimtransactiontrackingcode")>
  Public Class TrackingCode
    Inherits InsObject

#Region "Member Variables"

    ''' <summary>
    ''' An Id of 0 is left out of the message.
    ''' </summary>
    <DataField("claimtransactiontrackingcode_id"), DataMember(Name:="ClaimTransactionTrackingCodeId", EmitDefaultValue:=False)>
    Protected m_ClaimTransactionTrackingCodeId As Integer

    <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String

#End Region

#Region "Public Properties"

    Public Property ClaimTransactionTrackingCodeId() As Integer
      Get
        Return m_ClaimTransactionTrackingCodeId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_ClaimTransactionTrackingCodeId, value, "ClaimTransactionTrackingCodeId", True)
      End Set
    End Property

    Public Property Description() As String
      Get
        Return m_Description
      End Get
      Set(ByVal value As String)
        SetFieldValue(m_Description, value, "Description", True)
      End Set
    End Property

#End Region

#Region "Serialization"
    ''' <summary>
    ''' Whitespace-only text counts as empty here too. With EmitDefaultValue off, the Nothing keeps
    ''' Description out of the message entirely.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      'WCF requires that we do not send empty strings; instead, we send null
      'That way, if we are sending the object back to be updated it won't over-write existing
      'database values with empty strings.
      If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
    End Sub

    ''' <summary>
    ''' Serializing blanked the live field, so this restores it to empty text. Whitespace-only text
    ''' is not restored and comes back as empty.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      'WCF does not like nulls, so we replace with empty strings
      If m_Description Is Nothing Then m_Description = String.Empty
    End Sub

    ''' <summary>
    ''' A Description left out of the message arrives as Nothing, so callers always see a non-null
    ''' string.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      'WCF does not like nulls, so we replace with empty strings
      If m_Description Is Nothing Then m_Description = String.Empty
    End Sub
#End Region

  End Class
End Namespace
