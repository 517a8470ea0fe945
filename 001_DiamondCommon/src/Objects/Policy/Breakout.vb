' Maps a breakout row, keyed by policy, image and breakout number, onto a serializable data
' object, and holds that breakout's detail rows as a child collection. Every setter passes the new
' value and a property name to SetFieldValue from the base class. The IdValue number and the
' detail collection are created on first read, so their getters do not return Nothing. Children
' wraps the base class's own children registry and adds the detail collection under a name, so
' generic code can get and replace it through lambdas.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")>
    <DataTable("Connection_Company", "Breakout", "", New String() {"policy_id", "policyimage_num", "breakout_num"})>
    <DataLoader("Connection_Company", "Breakout")>
    Partial Public Class Breakout
        Inherits InsPolicyDetailTableObject

#Region " Fields "

        ''' <summary>
        ''' breakout_num is the last column of the key list on the DataTable attribute. Being a
        ''' reference type, it stays Nothing until the property is first read or set.
        ''' </summary>
        <DataField("breakout_num")> _
        <DataMember(Name:="BreakoutNum", EmitDefaultValue:=False)> _
        Private m_BreakoutNum As IdValue

        <DataField("unit_num")> _
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
        Protected m_UnitNum As Integer

        <DataField("packagepart_num")> _
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Integer

        <DataField("breakoutlevel_id")> _
        <DataMember(Name:="BreakoutLevelId", EmitDefaultValue:=False)> _
        Private m_BreakoutLevelId As Integer

        <DataField("BreakoutType_id")> _
        <DataMember(Name:="BreakoutTypeId", EmitDefaultValue:=False)> _
        Private m_BreakoutTypeId As Integer

        ''' <summary>
        ''' Marked NonSerialized and given no DataMember, so a deserialized instance starts with
        ''' Nothing here and rebuilds the registry on its first Children read.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of Breakout)
        ''' <summary>
        ''' It has a DataMember but no DataField, so the details travel in the data contract but are
        ''' not mapped to a column of this row.
        ''' </summary>
        <DataMember(Name:="BreakoutDetails", EmitDefaultValue:=False)>
        Private m_BreakoutDetails As InsCollection(Of BreakoutDetails)

#End Region

#Region "Constructor"
        Public Sub New()
        End Sub
#End Region

#Region " Properties "
        Public Property BreakoutNum() As IdValue
            Get
                ' A setter can store Nothing, but the next read replaces it with a fresh empty
                ' IdValue instead of returning Nothing.
                If m_BreakoutNum Is Nothing Then m_BreakoutNum = New IdValue
                Return m_BreakoutNum
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_BreakoutNum, value, "BreakoutNum")
            End Set
        End Property

        Public Property UnitNum() As Integer
            Get
                Return m_UnitNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_UnitNum, value, "UnitNum")
            End Set
        End Property

        Public Property PackagePartNum() As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum")
            End Set
        End Property

        Public Property BreakoutLevelId() As Integer
            Get
                Return m_BreakoutLevelId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BreakoutLevelId, value, "BreakoutLevelId")
            End Set
        End Property

        Public Property BreakoutTypeId() As Integer
            Get
                Return m_BreakoutTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BreakoutTypeId, value, "BreakoutTypeId")
            End Set
        End Property

        Public Property BreakoutDetails() As InsCollection(Of BreakoutDetails)
            Get
                ' An empty collection is created on first read, so callers can Add without a null
                ' check. The registry getter below goes through this same path.
                If m_BreakoutDetails Is Nothing Then m_BreakoutDetails = New InsCollection(Of BreakoutDetails)
                Return m_BreakoutDetails
            End Get
            Set(ByVal value As InsCollection(Of BreakoutDetails))
                SetFieldValue(Of InsCollection(Of BreakoutDetails))(m_BreakoutDetails, value, "Breakoutdetails")
            End Set
        End Property

        ''' <summary>
        ''' Gets our Children object, a special object to contain our children data.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' The registry is built once per instance and then reused. Building it again would
                ' give a new Children whose base entries come from MyBase.Children.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of Breakout)(MyBase.Children)
                    ' Registers get and set lambdas under the key "BreakoutDetails". The getter
                    ' calls the property, so it never yields Nothing, and the setter goes through
                    ' SetFieldValue like a direct assignment.
                    m_Children.Add(Of InsCollection(Of BreakoutDetails))( _
                        "BreakoutDetails", _
                        Function(x) x.BreakoutDetails, _
                        Sub(x, y) x.BreakoutDetails = y _
                    )
                End If
                Return m_Children
            End Get
        End Property
#End Region

    End Class

End Namespace
