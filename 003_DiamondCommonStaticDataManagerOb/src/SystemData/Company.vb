Imports Diamond
Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' Class that represents a/an Company
    ''' </summary>
    ''' <remarks>Company class</remarks>
    <Serializable()> _
	<Global.System.Runtime.Serialization.DataContract(Name:="SystemDataCompany", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class Company
		Inherits GenericSystemObject
        ' Fields
		<DataMember(Name:="CompanyId")> _
		Private m_CompanyId As Integer
        ''' <summary>
        ''' The class data contract is named SystemDataCompany rather than Company, so serialized
        ''' payloads and client proxies use that name. Each field has a DataMember name, so
        ''' serialization fills the private fields directly and bypasses the property setters.
        ''' </summary>
        <DataMember(Name:="Naic")> _
		Private m_Naic As String
		<DataMember(Name:="CorvelCode")> _
		Private m_CorvelCode As String
		''' <summary>
		''' Holds the value that the loader converts from the status column with Convert.ToBoolean.
		''' </summary>
		<DataMember(Name:="Status")> _
		Private m_Status As Boolean
		<DataMember(Name:="Reference")> _
		Private m_Reference As String
		<DataMember(Name:="AmBestNumber")> _
		Private m_AmBestNumber As String
		<DataMember(Name:="CompanyCode")> _
		Private m_CompanyCode As String
        <DataMember(Name:="CommercialName")> _
        Private m_CommercialName As String
        <DataMember(Name:="ClueSource")> _
        Private m_ClueSource As String

        Public Sub New()
            ' NOOP
        End Sub


        ''' <summary>
        ''' If drv is Nothing, reading drv.Row throws NullReferenceException before the base
        ''' constructor runs.
        ''' </summary>
        Public Sub New(drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(dr As DataRow)
            MyBase.New(dr)
        End Sub

		''' <summary>
		''' Maps nine columns of the company row onto the properties. Only company_id and status can
		''' throw on DBNull. Every string column goes through ToString, which turns DBNull into an
		''' empty string, so those properties come back empty rather than Nothing for null columns.
		''' </summary>
		Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            ' DataRow to Object Mapping
            CompanyId = CType(dr("company_id"), Integer)
            Naic = dr("naic").ToString
            ' Convert.ToBoolean accepts a Boolean, a number (zero gives False and any other value
            ' gives True) or the strings "True" and "False" in any case. DBNull or any other
            ' string throws.
            Status = Convert.ToBoolean(dr("status"))
            Reference = dr("reference").ToString
            ' All fields from data dictionary should be mapped to web
            AmBestNumber = dr("am_best_number").ToString
            CompanyCode = dr("company_code").ToString
            ' The property CommercialName reads the column commercial_name1, whose name does not
            ' match the property, so a rename of either side must keep this mapping.
            CommercialName = dr("commercial_name1").ToString
            CorvelCode = dr("corvel_code").ToString
            ClueSource = dr("clue_source").ToString
        End Sub

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyId = Value
            End Set
        End Property

        Public Property Naic() As String
            Get
                Return m_Naic
            End Get
            Set(ByVal Value As String)
                m_Naic = Value
            End Set
        End Property


		Public Property CorvelCode() As String
			Get
				Return m_CorvelCode
			End Get
			Set(ByVal Value As String)
				m_CorvelCode = Value
			End Set
		End Property

		Public Property Status() As Boolean
			Get
				Return m_Status
			End Get
			Set(ByVal Value As Boolean)
				m_Status = Value
			End Set
        End Property

		Public Property Reference() As String
			Get
				Return m_Reference
			End Get
			Set(ByVal Value As String)
				m_Reference = Value
			End Set
        End Property

		Public Property AmBestNumber() As String
			Get
				Return m_AmBestNumber
			End Get
			Set(ByVal Value As String)
				m_AmBestNumber = Value
			End Set
		End Property


		Public Property CompanyCode() As String
			Get
				Return m_CompanyCode
			End Get
			Set(ByVal Value As String)
				m_CompanyCode = Value
			End Set
		End Property

        Public Property CommercialName() As String
            Get
                Return m_CommercialName
            End Get
            Set(ByVal value As String)
                m_CommercialName = value
            End Set
        End Property

        Public Property ClueSource() As String
            Get
                Return m_ClueSource
            End Get
            Set(ByVal value As String)
                m_ClueSource = value
            End Set
        End Property

    End Class
End Namespace
