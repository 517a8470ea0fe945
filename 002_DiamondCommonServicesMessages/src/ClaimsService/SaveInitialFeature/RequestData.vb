' Carries a claim number, a coverage code and three integer ids for saving an initial feature.
' Around serialization the two strings are normalized in three steps: blank or whitespace text
' becomes Nothing before writing, so EmitDefaultValue drops it. After writing and after reading,
' Nothing becomes String.Empty, so code on either side never sees Nothing in these two fields. The
' integers have no such hooks and are simply dropped at 0.
Imports System.Runtime.Serialization

Namespace ClaimsService.SaveInitialFeature

    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase
        <DataMemberAttribute(Name:="claimNumber", EmitDefaultValue:=False)> _
        Private m_claimNumber As String

        ''' <summary>
        ''' coverageCodeId is a String here, unlike subCoverageCodeId, which is an Integer; both
        ''' sides must agree on the string form.
        ''' </summary>
        <DataMemberAttribute(Name:="coverageCodeId", EmitDefaultValue:=False)> _
        Private m_coverageCodeId As String
        <DataMemberAttribute(Name:="subCoverageCodeId", EmitDefaultValue:=False)> _
        Private m_subCoverageCodeId As Integer
        <DataMemberAttribute(Name:="claimExposureId", EmitDefaultValue:=False)> _
        Private m_claimExposureId As Integer
        <DataMemberAttribute(Name:="claimSubExposureNum", EmitDefaultValue:=False)> _
        Private m_claimSubExposureNum As Integer

        Public Sub New()
        End Sub

        Public Property claimNumber() As String
            Get
                Return m_claimNumber
            End Get
            Set(ByVal value As String)
                m_claimNumber = value
            End Set
        End Property

        Public Property coverageCodeId() As String
            Get
                Return m_coverageCodeId
            End Get
            Set(ByVal value As String)
                m_coverageCodeId = value
            End Set
        End Property

        Public Property subCoverageCodeId() As Integer
            Get
                Return m_subCoverageCodeId
            End Get
            Set(ByVal value As Integer)
                m_subCoverageCodeId = value
            End Set
        End Property

        Public Property claimExposureId() As Integer
            Get
                Return m_claimExposureId
            End Get
            Set(ByVal value As Integer)
                m_claimExposureId = value
            End Set
        End Property

        Public Property claimSubExposureNum() As Integer
            Get
                Return m_claimSubExposureNum
            End Get
            Set(ByVal value As Integer)
                m_claimSubExposureNum = value
            End Set
        End Property


        ''' <summary>
        ''' Runs just before writing. IsNullOrWhiteSpace treats Nothing, "" and text like "   "
        ''' alike, so all three are omitted from the message instead of sending empty or blank text.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_claimNumber) Then
                m_claimNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_coverageCodeId) Then
                m_coverageCodeId = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and turns the Nothing set above into String.Empty. The sender's
        ''' original text is not restored: a claim number of "   " is String.Empty on this instance
        ''' once it has been serialized.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_claimNumber Is Nothing Then
                m_claimNumber = String.Empty
            End If
            If m_coverageCodeId Is Nothing Then
                m_coverageCodeId = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Runs after reading. An omitted element leaves the field Nothing, so this makes it
        ''' String.Empty; for example, a sender's "  " arrives as "".
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_claimNumber Is Nothing Then
                m_claimNumber = String.Empty
            End If
            If m_coverageCodeId Is Nothing Then
                m_coverageCodeId = String.Empty
            End If
        End Sub

    End Class

End Namespace
