' Holds an additional interest attached to a claim, built on Entity rather than InsObject and
' given no DataTable attribute of its own. Five of its seven fields carry DataField column names,
' while Num and AdditionalInterestTypeDescription are only data contract members with no column.
' All property setters go through the inherited SetFieldValue. The serialization callbacks keep
' AccountNumber and AdditionalInterestTypeDescription out of the output when blank and restore
' them to String.Empty after writing or reading. The integer fields rely on
' EmitDefaultValue:=False alone, so a 0 is not written and reads back as 0.
Imports Diamond.Common.Attributes

Namespace Objects.Claims

  ''' <summary>
  ''' An Entity representing claimAi in the back end of Diamond
  ''' </summary>
  <Serializable()>
  <System.Runtime.Serialization.DataContractAttribute(Name:="ClaimAdditionalInterest", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  Public Class ClaimAI
    Inherits Entity

#Region "Fields"

    ''' <summary>
    ''' Serialized as Num but not mapped to any column, unlike AdditionalInterestNum below, which
    ''' maps to additionalinterest_num.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="Num", EmitDefaultValue:=False)>
    Protected m_Num As Integer

    <DataField("account_number")>
    <System.Runtime.Serialization.DataMember(Name:="AccountNumber", EmitDefaultValue:=False)>
    Protected m_AccountNumber As String

    <DataField("claimpayee_id")>
    <System.Runtime.Serialization.DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
    Protected m_ClaimPayeeId As Integer

    <DataField("additionalinterestlist_id")>
    <System.Runtime.Serialization.DataMember(Name:="AdditionalInterestListId", EmitDefaultValue:=False)>
    Protected m_AdditionalInterestListId As Integer

    <DataField("additionalinteresttype_id")>
    <System.Runtime.Serialization.DataMember(Name:="AdditionalInterestTypeId", EmitDefaultValue:=False)>
    Protected m_AdditionalInterestTypeId As Integer

    <DataField("additionalinterest_num")>
    <System.Runtime.Serialization.DataMember(Name:="AdditionalInterestNum", EmitDefaultValue:=False)>
    Protected m_AdditionalInterestNum As Integer

    ''' <summary>
    ''' Also a contract-only member with no DataField, so it travels in serialized form without a
    ''' column behind it.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="AdditionalInterestTypeDescription", EmitDefaultValue:=False)>
    Protected m_AdditionalInterestTypeDescription As String

#End Region

#Region "Properties"

    Public Property Num As Integer
      Get
        Return Me.m_Num
      End Get
      Set(value As Integer)
        SetFieldValue(Me.m_Num, value, "Num")
      End Set
    End Property

    Public Property AccountNumber As String
      Get
        Return Me.m_AccountNumber
      End Get
      Set(value As String)
        SetFieldValue(Me.m_AccountNumber, value, "AccountNumber")
      End Set
    End Property

    Public Property ClaimPayeeId As Integer
      Get
        Return Me.m_ClaimPayeeId
      End Get
      Set(value As Integer)
        SetFieldValue(Me.m_ClaimPayeeId, value, "ClaimPayeeId")
      End Set
    End Property

    Public Property AdditionalInterestListId As Integer
      Get
        Return Me.m_AdditionalInterestListId
      End Get
      Set(value As Integer)
        SetFieldValue(Me.m_AdditionalInterestListId, value, "AdditionalInterestListId")
      End Set
    End Property

    Public Property AdditionalInterestTypeId As Integer
      Get
        Return Me.m_AdditionalInterestTypeId
      End Get
      Set(value As Integer)
        SetFieldValue(Me.m_AdditionalInterestTypeId, value, "AdditionalInterestTypeId")
      End Set
    End Property

    Public Property AdditionalInterestNum As Integer
      Get
        Return Me.m_AdditionalInterestNum
      End Get
      Set(value As Integer)
        SetFieldValue(Me.m_AdditionalInterestNum, value, "AdditionalInterestNum")
      End Set
    End Property

    Public Property AdditionalInterestTypeDescription As String
      Get
        Return Me.m_AdditionalInterestTypeDescription
      End Get
      Set(value As String)
        SetFieldValue(Me.m_AdditionalInterestTypeDescription, value, "AdditionalInterestTypeDescription")
      End Set
    End Property

#End Region

#Region "Serialization"

    ''' <summary>
    ''' A blank or whitespace AccountNumber, for example a single space, is set to Nothing so it is
    ''' left out of the output. Afterwards OnSerializedMethod leaves it as String.Empty, not the
    ''' original space.
    ''' </summary>
    <Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)
      If m_AccountNumber Is Nothing OrElse m_AccountNumber.Trim = String.Empty Then m_AccountNumber = Nothing
      If m_AdditionalInterestTypeDescription Is Nothing OrElse m_AdditionalInterestTypeDescription.Trim = String.Empty Then m_AdditionalInterestTypeDescription = Nothing
    End Sub

    <Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(context As Runtime.Serialization.StreamingContext)
      If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
      If m_AdditionalInterestTypeDescription Is Nothing Then m_AdditionalInterestTypeDescription = String.Empty
    End Sub

    ''' <summary>
    ''' Fills the two strings with String.Empty when the input lacked them, matching the state left
    ''' behind after serializing.
    ''' </summary>
    <Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)
      If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
      If m_AdditionalInterestTypeDescription Is Nothing Then m_AdditionalInterestTypeDescription = String.Empty
    End Sub

#End Region

  End Class

End Namespace
