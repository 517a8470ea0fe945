' Describes one student living away at school on a policy image, mapped to the StudentAwayAtSchool
' table keyed by policy, image and student number. Its name, address, phones and emails are stored
' through link tables keyed the same way plus the child's own id. Scalar setters go through
' SetFieldValue with True, and child setters pass False. Every child getter creates an empty
' object or collection when its field is unset, so neither callers nor the accessors registered in
' Children receive Nothing. Children is built once per instance and exposes the four child members
' by name on top of the base class's children.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization

Namespace Objects.Policy

    ''' <summary>Container for Students Away At School. </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "StudentAwayAtSchool", "", New String() {"policy_id", "policyimage_num", "student_num"})> _
    Public Class StudentAwayAtSchool
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackagePartNum
        Implements IPDetObjWithDisplayNum

#Region "Properties"

        ''' <summary>
        ''' student_num is the last key column of the table and the third key column of every link
        ''' table below.
        ''' </summary>
        <DataField("student_num")> _
        <DataMember(Name:="StudentNum", EmitDefaultValue:=False)>
        Protected m_StudentNum As New IdValue

        <DataField("packagepart_num")> _
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        <DataField("nameaddresssource_id")> _
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
        Protected m_NameAddressSourceId As Integer

        <DataField("school_name")>
        <DataMember(Name:="SchoolName", EmitDefaultValue:=False)>
        Protected m_SchoolName As String = String.Empty

        <DataField("display_num")> _
        <DataMember(Name:="DisplayNum", EmitDefaultValue:=False)>
        Protected m_DisplayNum As Integer

        Public Sub New()
            ' Both collections start unset; the Phones and Emails getters create empty ones on
            ' first read.
            m_Phones = Nothing
            m_Emails = Nothing
        End Sub

        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumPropertyName
            ' Matches the name that the UnitNum setter passes to SetFieldValue and the DataMember
            ' name of m_StudentNum, not the property's own name UnitNum.
            Return "StudentNum"
        End Function

        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumFieldName
            Return "student_num"
        End Function

        Public Sub SetParentNums(parentDatas() As ParentData)
            Throw New NotImplementedException()
        End Sub

        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' The field initializer does not run during deserialization, and a setter call can
                ' store Nothing, so the getter recreates an empty IdValue in either case.
                If m_StudentNum Is Nothing Then m_StudentNum = New IdValue()
                Return m_StudentNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(Of IdValue)(m_StudentNum, value, "StudentNum", True)

            End Set
        End Property

        Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)

            End Set
        End Property

        Public Property NameAddressSourceId() As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_NameAddressSourceId, value, "NameAddressSourceId", True)

            End Set
        End Property

        Public Property SchoolName As String
            Get
                Return m_SchoolName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_SchoolName, value, "SchoolName", True)

            End Set
        End Property

        Public Property DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_DisplayNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_DisplayNum, value, "DisplayNum", True)

            End Set
        End Property

        <DataMember(Name:="Address", EmitDefaultValue:=False)>
        Protected m_Address As Address
        ''' <summary>
        ''' Name and Address link rows also carry packagepart_num; the phone and email link rows
        ''' carry a phone or email type id in its place.
        ''' </summary>
        <LinkTable("StudentAwayAtSchoolAddressLink", New String() {"policy_id", "policyimage_num", "student_num", "address_id"},
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property Address() As Address
            Get
                ' Reading Address on a student without one gives a new empty Address, which is
                ' then kept in the field.
                If m_Address Is Nothing Then m_Address = New Address()
                Return m_Address
            End Get
            Set(ByVal Value As Address)
                Me.SetFieldValue(Of Address)(m_Address, Value, "Address", False)
            End Set
        End Property

        <DataMember(Name:="Name", EmitDefaultValue:=False)>
        Protected m_Name As Name
        <LinkTable("StudentAwayAtSchoolNameLink", New String() {"policy_id", "policyimage_num", "student_num", "name_id"},
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property Name() As Name
            Get
                If m_Name Is Nothing Then m_Name = New Name()
                Return m_Name
            End Get
            Set(ByVal Value As Name)
                Me.SetFieldValue(Of Name)(m_Name, Value, "Name", False)
            End Set
        End Property

        <LinkTable("StudentAwayAtSchoolPhoneLink", New String() {"policy_id", "policyimage_num", "student_num", "phone_id"},
            New String() {"phonetype_id", "detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date"})>
        Public Property Phones As InsCollection(Of Phone)
            Get
                If m_Phones Is Nothing Then m_Phones = New InsCollection(Of Phone)()
                Return m_Phones
            End Get

            Set(ByVal value As InsCollection(Of Phone))
                SetFieldValue(Of InsCollection(Of Phone))(m_Phones, value, "Phones", False)
            End Set
        End Property

        <LinkTable("StudentAwayAtSchoolEmailLink", New String() {"policy_id", "policyimage_num", "student_num", "email_id"},
            New String() {"emailtype_id", "detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date"})>
        Public Property Emails() As InsCollection(Of Email)
            Get
                If m_Emails Is Nothing Then m_Emails = New InsCollection(Of Email)()
                Return m_Emails
            End Get
            Set(ByVal Value As InsCollection(Of Email))
                Me.SetFieldValue(Of InsCollection(Of Email))(m_Emails, Value, "Emails", False)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' This field is not serialized, so after deserialization the Children getter rebuilds the
        ''' registry on its first read.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of StudentAwayAtSchool)
        <DataMember(Name:="Emails", EmitDefaultValue:=False)>
        Protected m_Emails As InsCollection(Of Email)
        <DataMember(Name:="Phones", EmitDefaultValue:=False)>
        Protected m_Phones As InsCollection(Of Phone)
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    ' Wrapping MyBase.Children keeps the base class's registered children
                    ' alongside the four added here.
                    m_Children = New Children(Of StudentAwayAtSchool)(MyBase.Children)

                    ' Each entry pairs a name with a getter and a setter lambda. The getter goes
                    ' through the lazy property, so reading a child through this registry on a
                    ' fresh object creates and stores an empty Name, Address or collection.
                    m_Children.Add(Of Name)("Name", Function(x) x.Name, Sub(x, y) x.Name = y)
                    m_Children.Add(Of Address)("Address", Function(x) x.Address, Sub(x, y) x.Address = y)
                    m_Children.Add(Of InsCollection(Of Phone))("Phones", Function(x) x.Phones, Sub(x, y) x.Phones = y)
                    m_Children.Add(Of InsCollection(Of Email))("Emails", Function(x) x.Emails, Sub(x, y) x.Emails = y)
                End If
                Return m_Children
            End Get
        End Property
    End Class
End Namespace
