' Maps one canine row of the CanineInformation table, whose key columns are policy_id,
' policyimage_num, canine_num and location_num. It also exposes its canine number, package part
' number and package unit number through IPDetObjWithPackageUnitNum. ParentUnitNumPropertyName and
' ParentUnitNumFieldName report the canine number field by its serialized name and by its column
' name, so generic code can find that field without knowing this class. Every setter goes through
' SetFieldValue, and the two IdValue getters create an empty IdValue on first read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "CanineInformation", "", {"policy_id", "policyimage_num", "canine_num", "location_num"})>
    Public Class CanineInformation
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackageUnitNum

#Region "Private Members"
        ''' <summary>
        ''' canine_num NUMBER(5 9)
        ''' </summary>
        <DataField("canine_num")>
        <DataMember(Name:="CanineNum", EmitDefaultValue:=False)>
        Protected m_CanineNum As IdValue

        ''' <summary>
        ''' location_num NUMBER(5 9)
        ''' </summary>
        <DataField("location_num")>
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
        Protected m_LocationNum As Integer

        ''' <summary>
        ''' canine_dscr VARCHAR2(512 2048)
        ''' </summary>
        <DataField("canine_dscr")>
        <DataMember(Name:="CanineDscr", EmitDefaultValue:=False)>
        Protected m_CanineDscr As String

        ''' <summary>
        ''' canine_name VARCHAR2(75 300)
        ''' </summary>
        <DataField("canine_name")>
        <DataMember(Name:="CanineName", EmitDefaultValue:=False)>
        Protected m_CanineName As String

        ''' <summary>
        ''' packagepart_num INT 
        ''' </summary>
        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        ''' <summary>
        ''' package_unit_num NUMBER(5 9)
        ''' </summary>
        <DataField("package_unit_num")>
        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
        Protected m_PackageUnitNum As IdValue

        ''' <summary>
        ''' canine_display_num INT 
        ''' </summary>
        <DataField("canine_display_num")>
        <DataMember(Name:="CanineDisplayNum", EmitDefaultValue:=False)>
        Protected m_CanineDisplayNum As Integer

#End Region

#Region "Interface Implementations"
        ''' <summary>
        ''' Returns the DataMember name of m_CanineNum, not the name of the UnitNum property that
        ''' exposes it. This matches the name the UnitNum setter hands to SetFieldValue, so renaming
        ''' either side without the other breaks the match.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumPropertyName
            Return "CanineNum"
        End Function

        ''' <summary>
        ''' Gets the FieldName of ParentUnitNum[PropertyName]
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumFieldName
            ' Must equal the DataField column of m_CanineNum, and because the string is literal,
            ' renaming that column attribute requires changing it here too.
            Return "canine_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub
#End Region

#Region "Public Properties"
        ''' <summary>
        ''' The interface calls this property UnitNum, but it reads and writes m_CanineNum, and the
        ''' setter passes "CanineNum" so the change is recorded under the serialized member name.
        ''' The getter creates an empty IdValue on first read, so it does not return Nothing.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.UnitNum
            Get
                If Me.m_CanineNum Is Nothing Then
                    Me.m_CanineNum = New IdValue()
                End If
                Return Me.m_CanineNum
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(Of IdValue)(Me.m_CanineNum, value, "CanineNum", True)
            End Set
        End Property

        Public Property LocationNum() As Integer
            Get
                Return Me.m_LocationNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_LocationNum, value, NameOf(Me.LocationNum), True)
            End Set
        End Property

        Public Property CanineDscr() As String
            Get
                Return Me.m_CanineDscr
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_CanineDscr, value, NameOf(Me.CanineDscr), True)
            End Set
        End Property

        Public Property CanineName() As String
            Get
                Return Me.m_CanineName
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_CanineName, value, NameOf(Me.CanineName), True)
            End Set
        End Property

        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackageUnitNum.PackagePartNum
            Get
                Return Me.m_PackagePartNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_PackagePartNum, value, NameOf(Me.PackagePartNum), True)
            End Set
        End Property

        ''' <summary>
        ''' Created lazily like UnitNum, and the new IdValue is stored directly in the field without
        ''' going through SetFieldValue.
        ''' </summary>
        Public Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If Me.m_PackageUnitNum Is Nothing Then
                    Me.m_PackageUnitNum = New IdValue()
                End If
                Return Me.m_PackageUnitNum
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(Of IdValue)(Me.m_PackageUnitNum, value, NameOf(Me.PackageUnitNum), True)
            End Set
        End Property

        ''' <summary>
        ''' Backed by m_CanineDisplayNum and recorded under "CanineDisplayNum", its DataMember name,
        ''' instead of under the property name DisplayNum. Because EmitDefaultValue is False, a
        ''' display number of 0 is left out of serialized output.
        ''' </summary>
        Public Property DisplayNum() As Integer Implements Interfaces.IPDetObjWithDisplayNum.DisplayNum
            Get
                Return Me.m_CanineDisplayNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CanineDisplayNum, value, "CanineDisplayNum", True)
            End Set
        End Property

#End Region
    End Class
End Namespace
