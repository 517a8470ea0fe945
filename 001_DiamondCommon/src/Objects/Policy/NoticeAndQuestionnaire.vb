' Maps one row of the Questionnaire table, keyed by policy, image, questionnaire number and form
' version, to an object serialized through data contracts. The questionnaire number is an IdValue
' created on first read, and it is exposed only through the private UnitNum1, which implements
' IObjWithUnitNum.UnitNum. The public UnitNum is a separate integer bound to the unit_num column.
' Setters route values through the inherited SetFieldValue. The serialization callbacks blank out
' empty PrintNotice and XML strings before writing, then restore String.Empty after writing and
' after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    ''' <summary>
    ''' Represents a NoticeAndQuestionnaire object associated with an insurance policy.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "Questionnaire", "", "policy_id", "policyimage_num", "questionnaire_num", "formversion_id")> _
    Public Class NoticeAndQuestionnaire
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackagePartNum, IPDetObjWithUnitNum

#Region "member fields"

        '<Local> policy_id                -- written to policy object
        '<Local> policyimage_num          -- written to policy object 
        <DataField("questionnaire_num")> _
        <DataMember(Name:="QuestionnaireNum", EmitDefaultValue:=False)> _
        Private m_QuestionnaireNum As IdValue

        ''' <summary>
        ''' With EmitDefaultValue False, integer fields like this one are dropped from serialized
        ''' output when they are zero.
        ''' </summary>
        <DataField("packagepart_num")> _
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Integer

        <DataField("questionnairetype_id")> _
        <DataMember(Name:="QuestionnaireTypeId", EmitDefaultValue:=False)> _
        Protected m_QuestionnaireTypeId As Integer

        ''' <summary>
        ''' Listed in the DataTable key, so the row is identified by form version as well as by
        ''' questionnaire number.
        ''' </summary>
        <DataField("formversion_id")> _
        <DataMember(Name:="FormVersionID", EmitDefaultValue:=False)> _
        Protected m_FormVersionID As Integer

        <DataField("printnotice")> _
        <DataMember(Name:="PrintNotice", EmitDefaultValue:=False)> _
        Private m_PrintNotice As String

        ''' <summary>
        ''' A byte array bound to the xml_data column. Unlike XML it has a DataField, and no
        ''' callback touches it, so a Nothing array is simply omitted on serialization.
        ''' </summary>
        <DataField("xml_data")> _
        <DataMember(Name:="xml_data", EmitDefaultValue:=False)> _
        Protected m_xml_data As Byte()

        ''' <summary>
        ''' Has a DataMember but no DataField, so it is serialized but not bound to any column of
        ''' the Questionnaire table.
        ''' </summary>
        <DataMember(Name:="XML", EmitDefaultValue:=False)> _
        Private m_XML As String

        <DataField("questionnairerisktype_id")> _
        <DataMember(Name:="questionnairerisktype_id", EmitDefaultValue:=False)> _
        Private m_QuestionnaireRiskTypeId As Integer

        ''' <summary>
        ''' Separate from the questionnaire number returned through IObjWithUnitNum.UnitNum; this
        ''' integer backs the public UnitNum property.
        ''' </summary>
        <DataField("unit_num")> _
        <DataMember(Name:="unit_num", EmitDefaultValue:=False)> _
        Private m_UnitNum As Integer

        ''' <summary>
        ''' DateTime.MinValue is the default, so an unset date is omitted from serialized output.
        ''' </summary>
        <DataField("systemdate_of_last_update")> _
        <DataMember(Name:="SystemDateOfLastUpdate", EmitDefaultValue:=False)> _
        Private m_SystemDateOfLastUpdate As DateTime

#End Region

#Region "constructors"

        'default constructor
        Public Sub New()
            'set defaults
            m_PrintNotice = String.Empty
            m_XML = String.Empty
        End Sub

#End Region

#Region "IObjWithUnitNum Methods"

        ''' <summary>
        ''' Names the serialized member of m_QuestionnaireNum, the field behind the interface
        ''' property UnitNum1, not the public integer UnitNum.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            Return "QuestionnaireNum"
        End Function

        ''' <summary>
        ''' Returns the key column that DataField maps to m_QuestionnaireNum, not unit_num.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            Return "questionnaire_num"
        End Function

        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub
#End Region

#Region " public Properties "

        ''' <summary>
        ''' This property is private, so the questionnaire number is reachable only through an
        ''' IObjWithUnitNum reference; the public name UnitNum is taken by the integer property.
        ''' </summary>
        Private Property UnitNum1() As IdValue Implements IObjWithUnitNum.UnitNum
            Get
                ' Lazily creates an empty IdValue, so interface callers never get Nothing.
                If m_QuestionnaireNum Is Nothing Then
                    m_QuestionnaireNum = New IdValue()
                End If

                Return m_QuestionnaireNum
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(m_QuestionnaireNum, value, "QuestionnaireNum", True)
            End Set
        End Property

        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property QuestionnaireTypeId() As Integer
            Get
                Return m_QuestionnaireTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_QuestionnaireTypeId, value, "QuestionnaireTypeId", True)
            End Set
        End Property

        Public Property FormVersionID() As Integer
            Get
                Return m_FormVersionID
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_FormVersionID, value, "FormVersionID", True)
            End Set
        End Property

        Public Property PrintNotice() As String
            Get
                Return m_PrintNotice
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_PrintNotice, value, "PrintNotice", True)
            End Set
        End Property

        Public Property xml_data() As Byte()
            Get
                Return m_xml_data
            End Get
            Set(ByVal value As Byte())
                Me.SetFieldValue(m_xml_data, value, "xml_data", True)
            End Set
        End Property

        Public Property XML() As String
            Get
                Return m_XML
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_XML, value, "XML", True)
            End Set
        End Property

        Public Property QuestionnaireRiskTypeId() As Integer
            Get
                Return m_QuestionnaireRiskTypeId
            End Get
            Set(ByVal value As Integer)
                ' Reports the change under the property name QuestionnaireRiskTypeId, which
                ' differs from the member name questionnairerisktype_id used in serialization.
                Me.SetFieldValue(m_QuestionnaireRiskTypeId, value, "QuestionnaireRiskTypeId", True)
            End Set
        End Property

        Public Property UnitNum() As Integer
            Get
                Return m_UnitNum
            End Get
            Set(ByVal value As Integer)
                ' Likewise passes UnitNum, while the serialized member is named unit_num.
                Me.SetFieldValue(m_UnitNum, value, "UnitNum", True)
            End Set
        End Property

        Public Property SystemDateOfLastUpdate() As DateTime
            Get
                Return m_SystemDateOfLastUpdate
            End Get
            Set(ByVal value As DateTime)
                Me.SetFieldValue(m_SystemDateOfLastUpdate, value, "SystemDateOfLastUpdate", True)
            End Set
        End Property

#End Region

#Region " Serialization Methods "

        ''' <summary>
        ''' Callback method invoked before this object gets serialized.
        ''' </summary>
        ''' <param name="context">The streaming context.</param>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            'ensure that defaults are set to null so that the will not be present in the serialized xml
            If String.IsNullOrWhiteSpace(m_PrintNotice) Then
                ' Setting the field to Nothing with EmitDefaultValue False keeps the element out
                ' of the output. Whitespace-only text counts as blank, so a value of two spaces
                ' becomes String.Empty once OnSerialized runs.
                m_PrintNotice = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_XML) Then
                m_XML = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Callback method invoked after this object gets serialized.
        ''' </summary>
        ''' <param name="context">The streaming context.</param>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            'reset defaults values changed when serializing
            If m_PrintNotice Is Nothing Then
                ' Restores the constructor defaults after writing, so the object keeps
                ' String.Empty instead of Nothing.
                m_PrintNotice = String.Empty
            End If

            If m_XML Is Nothing Then
                m_XML = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Callback method invoked after this object gets deserialized.
        ''' </summary>
        ''' <param name="context">The streaming context.</param>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            'reset defaults values changed when serializing
            If m_PrintNotice Is Nothing Then
                ' Deserialization does not run the constructor, so omitted elements leave these
                ' fields as Nothing until this callback sets them to String.Empty.
                m_PrintNotice = String.Empty
            End If

            If m_XML Is Nothing Then
                m_XML = String.Empty
            End If
        End Sub
#End Region

    End Class


End Namespace
