' Holds one policy detail record keyed by policy, image and its own number, with no location
' column. It carries a mandatory premium, counts of part-time and full-time in- and out-servant
' employees, and a rate and premium for each full-time group. Fields carry a DataMember name and a
' DataField column name. Properties read fields directly and write through the inherited
' SetFieldValue. UnitNum creates an IdValue on first read. There are no string fields, so no
' serialization callbacks are needed.
#Region "Usings"

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization

#End Region

Namespace Objects.Policy

#Region "WorkersCompensationForResidenceEmployees"

    ''' <summary>
    ''' The key list has three columns, with no location_num, and the class has no LocationNum
    ''' property. Its last column matches ParentUnitNumFieldName and the DataField on
    ''' m_WorkersCompensationForResidenceEmployeesNum.
    ''' </summary>
    <Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "WorkersCompensationForResidenceEmployees", "", "policy_id", "policyimage_num", "workerscompensationforresidenceemployees_num")>
    Public Class WorkersCompensationForResidenceEmployees
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackagePartNum, IPDetObjWithUnitNum
        

#Region "Member Variables"

        ''' <summary>
        ''' Backs UnitNum. The DataMember name is the string ParentUnitNumPropertyName returns and
        ''' the name the UnitNum setter passes to SetFieldValue.
        ''' </summary>
        <DataMember(Name:="WorkersCompensationForResidenceEmployeesNum", EmitDefaultValue:=False), DataField("workerscompensationforresidenceemployees_num")> _
        Protected m_WorkersCompensationForResidenceEmployeesNum As IdValue

        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False), DataField("packagepart_num")> _
        Protected m_PackagePartNum As Integer

        <DataMember(Name:="MandatoryPremium", EmitDefaultValue:=False), DataField("mandatory_premium")> _
        Protected m_MandatoryPremium As Decimal

        ''' <summary>
        ''' With EmitDefaultValue False, a count of 0 is omitted when serialized and reads back as
        ''' 0.
        ''' </summary>
        <DataMember(Name:="NumberofPTEmployees", EmitDefaultValue:=False), DataField("num_of_part_time_employees")> _
        Protected m_NumberofPTEmployees As Integer

        <DataMember(Name:="NumberofFTInServant", EmitDefaultValue:=False), DataField("num_of_full_time_in_servant")> _
        Protected m_NumberofFTInServant As Integer

        <DataMember(Name:="NumberofFTOutServant", EmitDefaultValue:=False), DataField("num_of_full_time_out_servant")> _
        Protected m_NumberofFTOutServant As Integer

        ''' <summary>
        ''' Rates and premiums are stored as given. Nothing in this class multiplies a rate by an
        ''' employee count, so a premium is not updated when its rate or count changes.
        ''' </summary>
        <DataMember(Name:="FullTimeInServantRate", EmitDefaultValue:=False), DataField("full_time_in_servant_rate")> _
        Protected m_FullTimeInServantRate As Decimal

        <DataMember(Name:="FullTimeInServantPremium", EmitDefaultValue:=False), DataField("full_time_in_servant_premium")> _
        Protected m_FullTimeInServantPremium As Decimal

        <DataMember(Name:="FullTimeOutServantRate", EmitDefaultValue:=False), DataField("full_time_out_servant_rate")> _
        Protected m_FullTimeOutServantRate As Decimal

        <DataMember(Name:="FullTimeOutServantPremium", EmitDefaultValue:=False), DataField("full_time_out_servant_premium")> _
        Protected m_FullTimeOutServantPremium As Decimal

#End Region

        ''' <summary>
        ''' Returns the serialized and SetFieldValue name of the unit-number field, not the CLR name
        ''' UnitNum.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            Return "WorkersCompensationForResidenceEmployeesNum"
        End Function

        ''' <summary>
        ''' Column name for the same field, matching the last DataTable key column.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            Return "workerscompensationforresidenceemployees_num"
        End Function

		Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
			Throw New NotImplementedException()
		End Sub

		''' <summary>
		''' Overridable, so a derived class may replace it. The base getter never returns Nothing,
		''' because it assigns a new IdValue directly when the field is empty.
		''' </summary>
		Public Overridable Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_WorkersCompensationForResidenceEmployeesNum Is Nothing Then m_WorkersCompensationForResidenceEmployeesNum = New IdValue
                Return m_WorkersCompensationForResidenceEmployeesNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_WorkersCompensationForResidenceEmployeesNum, Value, "WorkersCompensationForResidenceEmployeesNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Required by IPDetObjWithPackagePartNum. Like every setter here, it passes the DataMember
        ''' name to SetFieldValue.
        ''' </summary>
        Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PackagePartNum, Value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' A value of 0 is the Decimal default and is not written during serialization.
        ''' </summary>
        Public Property MandatoryPremium As Decimal
            Get
                Return m_MandatoryPremium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_MandatoryPremium, Value, "MandatoryPremium", True)
            End Set
        End Property


        ''' <summary>
        ''' Only part-time employees are counted as one group; full-time staff are split into
        ''' in-servant and out-servant counts below.
        ''' </summary>
        Public Property NumberofPTEmployees As Integer
            Get
                Return m_NumberofPTEmployees
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_NumberofPTEmployees, Value, "NumberofPTEmployees", True)
            End Set
        End Property

        Public Property NumberofFTInServant As Integer
            Get
                Return m_NumberofFTInServant
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_NumberofFTInServant, Value, "NumberofFTInServant", True)
            End Set
        End Property

        Public Property NumberofFTOutServant As Integer
            Get
                Return m_NumberofFTOutServant
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_NumberofFTOutServant, Value, "NumberofFTOutServant", True)
            End Set
        End Property

        Public Property FullTimeInServantRate As Decimal
            Get
                Return m_FullTimeInServantRate
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_FullTimeInServantRate, Value, "FullTimeInServantRate", True)
            End Set
        End Property


        Public Property FullTimeInServantPremium As Decimal
            Get
                Return m_FullTimeInServantPremium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_FullTimeInServantPremium, Value, "FullTimeInServantPremium", True)
            End Set
        End Property


        Public Property FullTimeOutServantRate As Decimal
            Get
                Return m_FullTimeOutServantRate
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_FullTimeOutServantRate, Value, "FullTimeOutServantRate", True)
            End Set
        End Property


        Public Property FullTimeOutServantPremium As Decimal
            Get
                Return m_FullTimeOutServantPremium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_FullTimeOutServantPremium, Value, "FullTimeOutServantPremium", True)
            End Set
        End Property


    End Class

#End Region

End Namespace
