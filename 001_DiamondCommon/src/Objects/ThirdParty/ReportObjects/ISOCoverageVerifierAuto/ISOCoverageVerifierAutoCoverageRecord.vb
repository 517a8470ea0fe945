' Holds one coverage line of an auto coverage-verification report: coverage type, limit, and the
' from and to dates, all kept as text. Properties read their fields directly and assign through
' the inherited SetFieldValue. Before writing, blank fields are swapped to Nothing so they are
' left out, then restored to String.Empty once writing ends. After reading, any field the input
' lacked is set to String.Empty.
Imports System.Runtime.Serialization
Namespace Objects.ThirdParty.ReportObjects.ISOCoverageVerifierAuto

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ISOCoverageVerifierAutoCoverageRecord
        Inherits InsObject

#Region "Private Members"

        <DataMember(Name:="CoverageType", EmitDefaultValue:=False)>
        Private m_CoverageType As String = String.Empty
        ''' <summary>
        ''' Limit is a string, so no numeric range or format is enforced here; any text is stored
        ''' and serialized unchanged.
        ''' </summary>
        <DataMember(Name:="Limit", EmitDefaultValue:=False)>
        Private m_Limit As String = String.Empty
        <DataMember(Name:="FromDate", EmitDefaultValue:=False)>
        Private m_FromDate As String = String.Empty
        <DataMember(Name:="ToDate", EmitDefaultValue:=False)>
        Private m_ToDate As String = String.Empty

#End Region

#Region "Public Properties"

        Public Property CoverageType As String
            Get
                Return m_CoverageType
            End Get
            Set(value As String)
                SetFieldValue(m_CoverageType, value, NameOf(CoverageType))
            End Set
        End Property

        Public Property Limit As String
            Get
                Return m_Limit
            End Get
            Set(value As String)
                SetFieldValue(m_Limit, value, NameOf(Limit))
            End Set
        End Property

        Public Property FromDate As String
            Get
                Return m_FromDate
            End Get
            Set(value As String)
                SetFieldValue(m_FromDate, value, NameOf(FromDate))
            End Set
        End Property


        Public Property ToDate As String
            Get
                Return m_ToDate
            End Get
            Set(value As String)
                SetFieldValue(m_ToDate, value, NameOf(ToDate))
            End Set
        End Property

#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' Runs before writing. For example, a ToDate of String.Empty becomes Nothing and is
        ''' omitted, while a ToDate with content is written as is.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_CoverageType) Then m_CoverageType = Nothing
            If String.IsNullOrWhiteSpace(m_Limit) Then m_Limit = Nothing
            If String.IsNullOrWhiteSpace(m_FromDate) Then m_FromDate = Nothing
            If String.IsNullOrWhiteSpace(m_ToDate) Then m_ToDate = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_CoverageType Is Nothing Then m_CoverageType = String.Empty
            If m_Limit Is Nothing Then m_Limit = String.Empty
            If m_FromDate Is Nothing Then m_FromDate = String.Empty
            If m_ToDate Is Nothing Then m_ToDate = String.Empty
        End Sub

        ''' <summary>
        ''' Restores String.Empty for members absent from the input, since the serializer does not
        ''' run field initializers.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_CoverageType Is Nothing Then m_CoverageType = String.Empty
            If m_Limit Is Nothing Then m_Limit = String.Empty
            If m_FromDate Is Nothing Then m_FromDate = String.Empty
            If m_ToDate Is Nothing Then m_ToDate = String.Empty
        End Sub

#End Region

    End Class
End Namespace
