' Holds a county row keyed by county id, with the state id stored beside it plus an SR2226 county
' code and a second description field. These sit on top of the description inherited from
' GenericDescriptionSystemObject. The row constructors route to the base with a DataRow, and the
' override then fills the county-specific fields from named columns.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable(), DataContract([Namespace]:="http://www.policyvendor.example/common/objects/1.0")>
    Public Class County
        Inherits GenericDescriptionSystemObject

#Region "member variables"
        <DataMember(Name:="CountyId")>
        Private m_CountyId As Integer

        <DataMember(Name:="StateId")>
        Private m_StateId As Integer

        <DataMember(Name:="Description2")>
        Private m_Description2 As String

        <DataMember(Name:="SR2226CountyCode")>
        Private m_SR2226CountyCode As String

#End Region


#Region "public properties"
        Public Property CountyId() As Integer
            Get
                Return m_CountyId
            End Get
            Set(ByVal value As Integer)
                m_CountyId = value
            End Set
        End Property
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                m_StateId = value
            End Set
        End Property

        Public Property Description2() As String
            Get
                Return m_Description2
            End Get
            Set(ByVal value As String)
                m_Description2 = value
            End Set
        End Property

        Public Property SR2226CountyCode() As String
            Get
                Return m_SR2226CountyCode
            End Get
            Set(ByVal value As String)
                m_SR2226CountyCode = value
            End Set
        End Property

#End Region

#Region "constructor"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region


        ''' <summary>
        ''' county_id and state_id go through implicit Integer conversion, so a null in either
        ''' column raises an InvalidCastException. In that case SR2226CountyCode is never reached.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            CountyId = dr("county_id")
            StateId = dr("state_id")
            ' This column is assigned with ToString. A null sr2226_county_code therefore loads
            ' as an empty string.
            SR2226CountyCode = dr("sr2226_county_code").ToString
        End Sub


    End Class
End Namespace
