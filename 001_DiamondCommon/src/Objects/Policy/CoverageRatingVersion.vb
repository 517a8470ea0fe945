' Maps one CoverageRatingVersion row to a data-contract object that records a rating version id
' and the date the coverage was added. The row is keyed by policy id, image number and coverage
' number, and all three key columns are mapped by fields declared here. Each setter goes through
' the inherited SetFieldValue with its data-member name. Serialization callbacks switch
' CoverageAddedDate between its empty and nothing states around writing and reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

    <Serializable(),
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
    DataTable("Connection_Company", "CoverageRatingVersion", "", New String() {"policy_id", "policyimage_num", "coverage_num"})>
    Public Class CoverageRatingVersion
        Inherits InsTableObject

        Sub New()
        End Sub

        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        <DataField("policyimage_num")>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Protected m_PolicyImageNum As Integer

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        <DataField("coverage_num")>
        <DataMember(Name:="CoverageNum", EmitDefaultValue:=False)>
        Private m_CoverageNum As IdValue

        ''' <summary>
        ''' Created on first read, so CoverageNum does not return Nothing even before a key is
        ''' loaded.
        ''' </summary>
        Public Property CoverageNum As IdValue
            Get
                If Me.m_CoverageNum Is Nothing Then
                    Me.m_CoverageNum = New IdValue()
                End If
                Return Me.m_CoverageNum
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(Of IdValue)(Me.m_CoverageNum, value, "CoverageNum", True)
            End Set
        End Property

        <DataField("coverage_added_date")>
        <DataMember(Name:="CoverageAddedDate", EmitDefaultValue:=False)>
        Protected m_CoverageAddedDate As InsDateTime

        ''' <summary>
        ''' Unlike CoverageNum, this field is not created lazily; the callbacks below call methods
        ''' on it directly.
        ''' </summary>
        Public Property CoverageAddedDate As InsDateTime
            Get
                Return m_CoverageAddedDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_CoverageAddedDate, value, "CoverageAddedDate", True)
            End Set
        End Property

        <DataField("ratingversion_id")>
        <DataMember(Name:="RatingVersionId", EmitDefaultValue:=False)>
        Protected m_RatingVersionId As Integer

        Public Property RatingVersionId As Integer
            Get
                Return m_RatingVersionId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_RatingVersionId, value, "RatingVersionId", True)
            End Set
        End Property

#Region " Serialization "

        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Turns an empty date into its nothing state before writing; the two callbacks below
            ' reverse this.
            If Me.m_CoverageAddedDate.IsEmpty() Then
                Me.m_CoverageAddedDate.SetToNothing()
            End If
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Returns the field to its empty state after writing, so the caller's object is left
            ' as it was before serialization.
            If Me.m_CoverageAddedDate.IsNothing() Then
                Me.m_CoverageAddedDate.SetToEmpty()
            End If
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' A date read back in its nothing state is turned into the empty state, matching what
            ' the serializing callbacks leave behind.
            If Me.m_CoverageAddedDate.IsNothing() Then
                Me.m_CoverageAddedDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class

End Namespace
