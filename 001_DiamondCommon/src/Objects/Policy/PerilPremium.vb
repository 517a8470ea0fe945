' Holds one peril premium row, keyed in its table by policy, image, location, coverage code and
' its own number, and tied to a package part through PackagePartNum. Its own number is the unit
' number that dependent rows look up through ParentUnitNumPropertyName and ParentUnitNumFieldName.
' Every property writes through SetFieldValue. The serialization callbacks set whitespace-only
' strings to Nothing for the write and put String.Empty back afterwards and after a read.
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Policy

    ''' <summary>
    ''' Changed namespace from package to policy to avoid conflict with namespace defined in 
    ''' Diamond.Common.Objects.Endorsements.Writings
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), _
     DataTable("Connection_Company", "PerilPremium", "", "policy_id", "policyimage_num", "location_num", "coveragecode_id", "perilpremium_num")> _
    Public Class PerilPremium
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackagePartNum, IPDetObjWithUnitNum

#Region "Data Contract Fields"
        <DataField("perilpremium_num")> _
        <System.Runtime.Serialization.DataMember(name:="PerilPremiumNum", EmitDefaultValue:=False)> _
        Protected m_PerilPremiumNum As IdValue

        ''' <summary>
        ''' Plain integer key column, unlike the IdValue unit number above it.
        ''' </summary>
        <DataField("location_num")> _
        <System.Runtime.Serialization.DataMember(name:="LocationNum", EmitDefaultValue:=False)> _
        Protected m_LocationNum As Integer

        ''' <summary>
        ''' Implements IPDetObjWithPackagePartNum and links this premium to its package part; it is
        ''' not part of the table key.
        ''' </summary>
        <DataField("packagepart_num")> _
        <System.Runtime.Serialization.DataMember(name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Integer

        <DataField("coveragecode_id")> _
        <System.Runtime.Serialization.DataMember(name:="CoverageCodeID", EmitDefaultValue:=False)> _
        Protected m_CoverageCodeID As Integer

        <DataField("class_code")> _
        <System.Runtime.Serialization.DataMember(name:="ClassCode", EmitDefaultValue:=False)> _
        Protected m_ClassCode As String = String.Empty

        <DataField("basecalc")> _
        <System.Runtime.Serialization.DataMember(name:="BaseCalc", EmitDefaultValue:=False)> _
        Protected m_BaseCalc As String = String.Empty

#End Region

        ''' <summary>
        ''' Returns the DataMember name of m_PerilPremiumNum.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "PerilPremiumNum"
        End Function

        ''' <summary>
        ''' Returns the DataField column of m_PerilPremiumNum.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "perilpremium_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' Creates an empty IdValue on first read, so UnitNum never returns Nothing.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_PerilPremiumNum Is Nothing Then
                    m_PerilPremiumNum = New IdValue
                End If
                Return m_PerilPremiumNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_PerilPremiumNum, Value, "PerilPremiumNum", True)
            End Set
        End Property

        Public Property LocationNum() As Integer
            Get
                Return m_LocationNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_LocationNum, Value, "LocationNum", True)
            End Set
        End Property

        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PackagePartNum, Value, "PackagePartNum", True)
            End Set
        End Property

        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeID
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CoverageCodeID, Value, "CoverageCodeId", True)
            End Set
        End Property

        Public Property ClassCode() As String
            Get
                Return m_ClassCode
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ClassCode, Value, "ClassCode", True)
            End Set
        End Property

        Public Property BaseCalc() As String
            Get
                Return m_BaseCalc
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_BaseCalc, Value, "BaseCalc", True)
            End Set
        End Property

        ''' <summary>
        ''' With EmitDefaultValue:=False, a string set to Nothing here is left out of the output. A
        ''' class code of "  " is therefore not written, and it comes back as String.Empty after the
        ''' write.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ClassCode) Then
                m_ClassCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_BaseCalc) Then
                m_BaseCalc = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Puts String.Empty back after the write, so the rest of the code never sees Nothing in
        ''' these two fields.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ClassCode Is Nothing Then
                m_ClassCode = String.Empty
            End If
            If m_BaseCalc Is Nothing Then
                m_BaseCalc = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' The data contract serializer does not run field initializers, so a string missing from
        ''' the input would stay Nothing without this step.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ClassCode Is Nothing Then
                m_ClassCode = String.Empty
            End If
            If m_BaseCalc Is Nothing Then
                m_BaseCalc = String.Empty
            End If
        End Sub

    End Class ' PerilPremium

End Namespace
