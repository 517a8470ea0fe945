' Holds one ClaimDOI row for the data layer and for data-contract serialization; its DataTable
' column set is claimcontrol_id plus claimdoi_num. Properties read their field and write through
' SetFieldValue. The serialization hooks form a round trip. Before writing, blank strings and
' empty dates are switched to their nothing form. Right after writing, and after reading, the
' nothing form is switched back to String.Empty or an empty date, so code outside serialization
' sees empty values rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.ClaimControl
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimDOI"), DataTable("connection_company", "ClaimDOI", "", New String() {"claimcontrol_id", "claimdoi_num"})>
    Public Class ClaimDOI
        Inherits InsTableObject

        ''' <summary>
        ''' Unlike the Integer claim control ids in the other classes, this one is an IdValue
        ''' object. The field can therefore be Nothing, and the property getter covers that.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlId"), DataField("claimcontrol_id")>
        Protected m_ClaimControlId As IdValue
        <DataMember(EmitDefaultValue:=False, Name:="ClaimDOINum"), DataField("claimdoi_num")>
        Protected m_ClaimDOINum As Integer
        <DataMember(EmitDefaultValue:=False, Name:="ClaimDOITypeId"), DataField("claimdoitype_id")>
        Protected m_ClaimDOITypeId As Integer
        ''' <summary>
        ''' These strings and the dates below have no initializer, so they start as Nothing. They
        ''' stay Nothing until they are set or until OnSerializedMethod or OnDeserializedMethod
        ''' replaces them.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FilingNumber"), DataField("filing_number")>
        Protected m_FilingNumber As String
        <DataMember(EmitDefaultValue:=False, Name:="FilingParty"), DataField("filing_party")>
        Protected m_FilingParty As String
        <DataMember(EmitDefaultValue:=False, Name:="Comment"), DataField("comment")>
        Protected m_Comment As String
        <DataMember(EmitDefaultValue:=False, Name:="FilingDate"), DataField("filing_date")>
        Protected m_FilingDate As InsDateTime
        <DataMember(EmitDefaultValue:=False, Name:="DueDate"), DataField("due_date")>
        Protected m_DueDate As InsDateTime
        <DataMember(EmitDefaultValue:=False, Name:="SettledDate"), DataField("settled_date")>
        Protected m_SettledDate As InsDateTime

        ''' <summary>
        ''' Foreign key to ClaimControl.
        ''' </summary>
        Public Property ClaimControlId As IdValue
            Get
                ' A read never returns Nothing. The new IdValue is stored straight into the field,
                ' not through SetFieldValue, so the first read does not go through the setter
                ' path.
                If m_ClaimControlId Is Nothing Then m_ClaimControlId = New IdValue
                Return m_ClaimControlId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        ''' <summary>
        ''' Unique Id of the ClaimDOI.
        ''' </summary>
        Public Property ClaimDOINum As Integer
            Get
                Return m_ClaimDOINum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimDOINum, value, "ClaimDOINum", True)
            End Set
        End Property

        ''' <summary>
        ''' Foreign key to CodesClaimDOIType.
        ''' </summary>
        Public Property ClaimDOITypeId As Integer
            Get
                Return m_ClaimDOITypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimDOITypeId, value, "ClaimDOITypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Filing Number of the ClaimDOI.
        ''' </summary>
        Public Property FilingNumber As String
            Get
                Return m_FilingNumber
            End Get
            Set(value As String)
                SetFieldValue(m_FilingNumber, value, "FilingNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Filing Party for the ClaimDOI.
        ''' </summary>
        Public Property FilingParty As String
            Get
                Return m_FilingParty
            End Get
            Set(value As String)
                SetFieldValue(m_FilingParty, value, "FilingParty", True)
            End Set
        End Property

        ''' <summary>
        ''' Comment for the ClaimDOI.
        ''' </summary>
        Public Property Comment As String
            Get
                Return m_Comment
            End Get
            Set(value As String)
                SetFieldValue(m_Comment, value, "Comment", True)
            End Set
        End Property

        ''' <summary>
        ''' Filing Date for the ClaimDOI.
        ''' </summary>
        Public Property FilingDate As InsDateTime
            Get
                Return m_FilingDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_FilingDate, value, "FilingDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Due Date for the ClaimDOI.
        ''' </summary>
        Public Property DueDate As InsDateTime
            Get
                Return m_DueDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_DueDate, value, "DueDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Settled Date for the ClaimDOI.
        ''' </summary>
        Public Property SettledDate As InsDateTime
            Get
                Return m_SettledDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_SettledDate, value, "SettledDate", True)
            End Set
        End Property

#Region "ver 2.0 - serialization methods"
        ''' <summary>
        ''' Blank strings become Nothing so that EmitDefaultValue:=False omits them. Example: a
        ''' Comment of "   " becomes Nothing and is left out of the output, and after writing
        ''' OnSerializedMethod sets it to String.Empty. The object ends with "" rather than the
        ''' spaces it had. Dates that report IsEmpty are switched with SetToNothing.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Comment) Then m_Comment = Nothing
            If String.IsNullOrWhiteSpace(m_FilingParty) Then m_FilingParty = Nothing
            If String.IsNullOrWhiteSpace(m_FilingNumber) Then m_FilingNumber = Nothing
            If m_FilingDate.IsEmpty Then m_FilingDate.SetToNothing()
            If m_DueDate.IsEmpty Then m_DueDate.SetToNothing()
            If m_SettledDate.IsEmpty Then m_SettledDate.SetToNothing()
        End Sub
        ''' <summary>
        ''' Undoes OnSerializingMethod on the live object once writing is done. It checks only for
        ''' Nothing, which is enough because every blank string was made Nothing just before.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Comment Is Nothing Then m_Comment = String.Empty
            If m_FilingParty Is Nothing Then m_FilingParty = String.Empty
            If m_FilingNumber Is Nothing Then m_FilingNumber = String.Empty
            If m_FilingDate.IsNothing Then m_FilingDate.SetToEmpty()
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
            If m_SettledDate.IsNothing Then m_SettledDate.SetToEmpty()
        End Sub
        ''' <summary>
        ''' A data-contract read runs no constructor or initializer, so any member missing from the
        ''' payload is Nothing at this point. This hook turns such strings into String.Empty and
        ''' such dates into their empty state, the same state OnSerializedMethod leaves behind.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Comment Is Nothing Then m_Comment = String.Empty
            If m_FilingParty Is Nothing Then m_FilingParty = String.Empty
            If m_FilingNumber Is Nothing Then m_FilingNumber = String.Empty
            If m_FilingDate.IsNothing Then m_FilingDate.SetToEmpty()
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
            If m_SettledDate.IsNothing Then m_SettledDate.SetToEmpty()
        End Sub
#End Region

    End Class
End Namespace
