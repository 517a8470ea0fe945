Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Newtonsoft.Json

Namespace Objects.ThirdParty
    ''' <summary>
    ''' Only CoverageCode and Description need blank handling. The Integer ids and the Decimal
    ''' limits are omitted when 0 and read back as 0, so a zero limit and an absent limit cannot be
    ''' told apart.
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PrefillCoverage
        Inherits InsObject

#Region "Constructor"
        ''' <summary>
        ''' Field initializers run here, so CoverageCode and Description start as String.Empty,
        ''' while the Integer and Decimal fields start at 0. Deserialization bypasses this
        ''' constructor, so OnDeserializedMethod restores the two strings.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Private Properties"
        
        ''' <summary>
        ''' Each field carries two names: the DataMember Name used by the data contract serializer
        ''' and a lower-case DataField name. The two are independent, so renaming one leaves the
        ''' other unchanged.
        ''' </summary>
        <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)> _
        <DataField("coveragecode_id")>
        Private m_CoverageCodeId As Integer
        
        <DataMember(Name:="CoverageCode", EmitDefaultValue:=False)> _
        <DataField("coveragecode")>
        Private m_CoverageCode As String = String.Empty
        
        ''' <summary>
        ''' CoverageCodeVersionId and VersionId are separate Integers. Each is omitted on output
        ''' when 0 and read back as 0 when absent.
        ''' </summary>
        <DataMember(Name:="CoverageCodeVersionId", EmitDefaultValue:=False)> _
        <DataField("coveragecodeversion_id")>
        Private m_CoverageCodeVersionId As Integer
        
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        <DataField("version_id")>
        Private m_VersionId As Integer
        
        <DataMember(Name:="CoverageCodeVersionLimitId", EmitDefaultValue:=False)> _
        <DataField("coveragecodeversionlimit_id")>
        Private m_CoverageCodeVersionLimitId As Integer
        
        <DataMember(Name:="CoverageLimitId", EmitDefaultValue:=False)> _
        <DataField("coveragelimit_id")>
        Private m_CoverageLimitId As Integer
        
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        <DataField("dscr")>
        Private m_Description As String = String.Empty
        
        ''' <summary>
        ''' A Decimal with no initializer, so a new instance and a deserialized one with this member
        ''' absent both hold 0.
        ''' </summary>
        <DataMember(Name:="PerPersonLimit", EmitDefaultValue:=False)> _
        <DataField("perperson_limit")>
        Private m_PerPersonLimit As Decimal
        
        <DataMember(Name:="PerOccurLimit", EmitDefaultValue:=False)> _
        <DataField("peroccur_limit")>
        Private m_PerOccurLimit As Decimal
#End Region

#Region "Public Properties"
        
        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set
                Me.SetFieldValue(Of Integer)(m_CoverageCodeId, Value, "CoverageCodeId", True)
            End Set
        End Property
        
        Public Property CoverageCode() As String
            Get
                Return m_CoverageCode
            End Get
            Set
                ' CoverageCode is text stored alongside the Integer CoverageCodeId. The two are
                ' set independently, and nothing in this class keeps them in step.
                Me.SetFieldValue(Of String)(m_CoverageCode, Value, "CoverageCode", True)
            End Set
        End Property
        
        Public Property CoverageCodeVersionId() As Integer
            Get
                Return m_CoverageCodeVersionId
            End Get
            Set
                Me.SetFieldValue(Of Integer)(m_CoverageCodeVersionId, Value, "CoverageCodeVersionId", True)
            End Set
        End Property
        
        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set
                Me.SetFieldValue(Of Integer)(m_VersionId, Value, "VersionId", True)
            End Set
        End Property
        
        Public Property CoverageCodeVersionLimitId() As Integer
            Get
                Return m_CoverageCodeVersionLimitId
            End Get
            Set
                Me.SetFieldValue(Of Integer)(m_CoverageCodeVersionLimitId, Value, "CoverageCodeVersionLimitId", True)
            End Set
        End Property
        
        Public Property CoverageLimitId() As Integer
            Get
                Return m_CoverageLimitId
            End Get
            Set
                Me.SetFieldValue(Of Integer)(m_CoverageLimitId, Value, "CoverageLimitId", True)
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set
                Me.SetFieldValue(Of String)(m_Description, Value, "Description", True)
            End Set
        End Property
        
        Public Property PerPersonLimit() As Decimal
            Get
                Return m_PerPersonLimit
            End Get
            Set
                ' The Decimal is passed on as given, and this class applies no rounding or range
                ' check to the limits.
                Me.SetFieldValue(Of Decimal)(m_PerPersonLimit, Value, "PerPersonLimit", True)
            End Set
        End Property
        
        Public Property PerOccurLimit() As Decimal
            Get
                Return m_PerOccurLimit
            End Get
            Set
                Me.SetFieldValue(Of Decimal)(m_PerOccurLimit, Value, "PerOccurLimit", True)
            End Set
        End Property
#End Region

#Region "OnSerializeMethods"
        ''' <summary>
        ''' Blank or whitespace-only text becomes Nothing so that it is omitted. After
        ''' OnSerializedMethod runs, this same object reads "" where it held whitespace.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Overloads Sub OnSerializingMethod(context As StreamingContext)
            ' Example: CoverageCode = "  " becomes Nothing here, is not written, and reads ""
            ' after OnSerializedMethod. Description = "Bodily injury" is not blank and is written
            ' unchanged.
            If String.IsNullOrWhiteSpace(m_CoverageCode) Then m_CoverageCode = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        ''' <summary>
        ''' Must cover the same fields as OnSerializingMethod, or a blank string stays Nothing after
        ''' serialization.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Overloads Sub OnSerializedMethod(context As StreamingContext)
            ' Only Nothing is replaced, so text that was just written stays as it was. The Integer
            ' and Decimal fields need no step here because none was changed before writing.
            If m_CoverageCode Is Nothing Then m_CoverageCode = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
        ''' <summary>
        ''' Omitted members arrive as Nothing, because field initializers do not run on
        ''' deserialization. This restores the String.Empty a new instance has.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Overloads Sub OnDeserializedMethod(context As StreamingContext)
            ' Example: input holding only CoverageCodeId = 5 gives CoverageCodeId 5, CoverageCode
            ' "", Description "" and 0 for every other number. A whitespace-only value from the
            ' input arrives unchanged, because only Nothing is replaced.
            If m_CoverageCode Is Nothing Then m_CoverageCode = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
#End Region

    End Class
End Namespace
