' Describes one versioned underwriting code row: its id plus level, tab, workflow type,
' extra-answer settings, two data type ids, code type, default answer type, tab number, an
' optional code string and a required flag. The override copies each column into its property,
' converts the two flags with Convert.ToBoolean and tolerates a missing acord_code column.
' WebWorkflowTypeId is an auto-property serialized only when nonzero, and the obsolete
' WebWorkflowId reads and writes that same value. ToString summarizes the four identifying ids.
Imports System
Imports System.Runtime.Serialization

Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PolicyUnderwritingCode
		Inherits GenericVersionObject

        <DataMember(Name:="PolicyUnderwritingCodeId")> _
        Private m_PolicyUnderwritingCodeId As Integer

        <DataMember(Name:="PolicyUnderwritingLevelId")> _
        Private m_PolicyUnderwritingLevelId As Integer

        <DataMember(Name:="PolicyUnderwritingTabId")> _
        Private m_PolicyUnderwritingTabId As Integer

	    ''' <summary>
	    ''' With no Name given, the contract member takes the property name. EmitDefaultValue False
	    ''' drops it from the output when the value is 0, and on reading it back the missing member
	    ''' leaves 0 again.
	    ''' </summary>
	    <DataMember(EmitDefaultValue:=false)> _
	    Public Property WebWorkflowTypeId As Integer

		<DataMember(Name:="DisplayExtraAnswerTypeId")> _
		Private m_DisplayExtraAnswerTypeId As Integer

		<DataMember(Name:="RequireExtraAnswer")> _
		Private m_RequireExtraAnswer As Boolean

		<DataMember(Name:="UnderwritingDataType1Id")> _
		Private m_UnderwritingDataType1Id As Integer

		<DataMember(Name:="UnderwritingDataType2Id")> _
		Private m_UnderwritingDataType2Id As Integer

		<DataMember(Name:="PolicyUnderwritingCodeTypeId")> _
		Private m_PolicyUnderwritingCodeTypeId As Integer

		<DataMember(Name:="DefaultPolicyUnderwritingAnswerTypeId")> _
		Private m_DefaultPolicyUnderwritingAnswerTypeId As Integer

		<DataMember(Name:="TabNumber")> _
		Private m_TabNumber As Integer

        <DataMember(Name:="AcordCode")> _
	    Private m_AcordCode As String

        ''' <summary>
        ''' The wire name is the lower-case isRequired set here, independent of the field or
        ''' property spelling.
        ''' </summary>
        <DataMember(Name:="isRequired")> _
	    Private m_isRequired As Boolean


		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            PolicyUnderwritingCodeId = dr("policyunderwritingcode_id")
            PolicyUnderwritingLevelId = dr("policyunderwritinglevel_id")
            PolicyUnderwritingTabId = dr("policyunderwritingtab_id")
            ' Goes through the auto-property, so a zero stored here is exactly what
            ' EmitDefaultValue later omits from serialized output.
            WebWorkflowTypeId = dr("webworkflowtype_id")
            DisplayExtraAnswerTypeId = dr("displayextraanswertype_id")
            ' Convert.ToBoolean accepts a Boolean, a number (nonzero is True, so 1 gives True) or
            ' the strings True/False; DBNull throws InvalidCastException.
            RequireExtraAnswer = Convert.ToBoolean(dr("require_extra_answer"))
            UnderwritingDataType1Id = dr("underwritingdatatype1_id")
            UnderwritingDataType2Id = dr("underwritingdatatype2_id")
            PolicyUnderwritingCodeTypeId = dr("policyunderwritingcodetype_id")
            DefaultPolicyUnderwritingAnswerTypeId = dr("default_policyunderwritinganswertype_id")
            TabNumber = dr("tabnumber")
            isRequired = Convert.ToBoolean(dr("is_required"))
            ' acord_code is optional in the source table. When the column is absent the code
            ' becomes String.Empty, and when it is present but DBNull, DBNull.ToString also gives
            ' String.Empty, so a row load never leaves AcordCode as Nothing.
            If (dr.Table.Columns.Contains("acord_code")) Then
                AcordCode = dr("acord_code").ToString()
            Else
                AcordCode = String.Empty
            End If
        End Sub

        Public Overrides Function ToString() As String
            ' For code 5, level 1, tab 2 and workflow 0 this gives PolicyUnderwritingCodeId(5),
            ' PolicyUnderwritingLevelId(1), PolicyUnderwritingTabId(2), WebWorkflowTypeId(0); all
            ' other fields are left out.
            Return String.Format("PolicyUnderwritingCodeId({0}), PolicyUnderwritingLevelId({1}), PolicyUnderwritingTabId({2}), WebWorkflowTypeId({3})", PolicyUnderwritingCodeId, PolicyUnderwritingLevelId, PolicyUnderwritingTabId, WebWorkflowTypeId)
        End Function

        Public Property PolicyUnderwritingCodeId() As Integer
            Get
                Return m_PolicyUnderwritingCodeId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyUnderwritingCodeId = Value
            End Set
        End Property

        Public Property PolicyUnderwritingLevelId() As Integer
            Get
                Return m_PolicyUnderwritingLevelId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyUnderwritingLevelId = Value
            End Set
        End Property

        Public Property PolicyUnderwritingTabId() As Integer
            Get
                Return m_PolicyUnderwritingTabId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyUnderwritingTabId = Value
            End Set
        End Property

#Region " Legacy Properties "
        ''' <summary>
        ''' Forwards to WebWorkflowTypeId with no field or DataMember of its own, so the value is
        ''' stored and serialized once, under WebWorkflowTypeId.
        ''' </summary>
        <Obsolete("Use the WebWorkflowTypeId property instead.")>
        Public Property WebWorkflowId() As Integer
            Get
                Return WebWorkflowTypeId
            End Get
            Set(ByVal value As Integer)
                WebWorkflowTypeId = value
            End Set
        End Property
#End Region

        Public Property DisplayExtraAnswerTypeId() As Integer
			Get
				Return m_DisplayExtraAnswerTypeId
			End Get
			Set		
				m_DisplayExtraAnswerTypeId = value
			End Set
		End Property
		Public Property RequireExtraAnswer() As Boolean
			Get
				Return m_RequireExtraAnswer
			End Get
			Set		
				m_RequireExtraAnswer = value
			End Set
		End Property
		Public Property UnderwritingDataType1Id() As Integer
			Get
				Return m_UnderwritingDataType1Id
			End Get
			Set 
				m_UnderwritingDataType1Id = value
			End Set
		End Property
		Public Property UnderwritingDataType2Id() As Integer
			Get
				Return m_UnderwritingDataType2Id
			End Get
			Set		
				m_UnderwritingDataType2Id = value
			End Set
		End Property
		Public Property PolicyUnderwritingCodeTypeId() As Integer
			Get
				Return m_PolicyUnderwritingCodeTypeId
			End Get
			Set		
				m_PolicyUnderwritingCodeTypeId = value
			End Set
		End Property
		Public Property DefaultPolicyUnderwritingAnswerTypeId() As Integer
			Get
				Return m_DefaultPolicyUnderwritingAnswerTypeId
			End Get
			Set		
				m_DefaultPolicyUnderwritingAnswerTypeId = value
			End Set
		End Property
		Public Property TabNumber() As Integer
			Get
				Return m_TabNumber
			End Get
			Set		
				m_TabNumber = value
			End Set
		End Property
        Public Property AcordCode() As String
            Get
                Return m_AcordCode
            End Get
            Set(ByVal value As String)
                m_AcordCode = value
            End Set
        End Property
        Public Property isRequired() As Boolean
            Get
                Return m_isRequired
            End Get
            Set(ByVal value As Boolean)
                m_isRequired = value
            End Set
        End Property
	End Class
End Namespace
