' Turns one database row into an APlusClaimType object that can be serialized. The DataRow and
' DataRowView constructors hand the row to GenericVersionObject. LoadObjectSpecificFromDataRow
' then copies the two required id columns and the optional code and dscr columns into the
' properties. The empty constructor leaves the ids at 0 and the strings as Nothing.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class APlusClaimType
        Inherits GenericVersionObject

#Region "Private Variables"
        ''' <summary>
        ''' These fields are serialized under the DataMember Name given here, not under the field
        ''' name. Renaming a field is harmless, but changing a Name changes the serialized shape.
        ''' </summary>
        <DataMember(Name:="APlusClaimTypeId")> Private m_APlusClaimTypeId As Integer
        <DataMember(Name:="TypeOfLossId")> Private m_TypeOfLossId As Integer
        <DataMember(Name:="Code")> Private m_Code As String
        <DataMember(Name:="Dscr")> Private m_Dscr As String
#End Region

#Region "Construtors"
        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' The ids are assigned by implicit conversion from Object. The load throws
        ''' ArgumentException if the column is absent and InvalidCastException if it holds DBNull.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            APlusClaimTypeId = dr("aplusclaimtype_id")
            TypeOfLossId = dr("typeofloss_id")

            ' When code or dscr is absent from the table, the property becomes String.Empty. A
            ' present DBNull also yields String.Empty through ToString, so neither string is
            ' Nothing after a load.
            If (dr.Table.Columns.Contains("code")) Then
                Code = dr("code").ToString
            Else
                Code = String.Empty
            End If

            If (dr.Table.Columns.Contains("dscr")) Then
                Dscr = dr("dscr").ToString
            Else
                Dscr = String.Empty
            End If

        End Sub

        Public Property APlusClaimTypeId() As Integer
            Get
                Return m_APlusClaimTypeId
            End Get
            Set(ByVal value As Integer)
                m_APlusClaimTypeId = value
            End Set
        End Property

        Public Property TypeOfLossId() As Integer
            Get
                Return m_TypeOfLossId
            End Get
            Set(ByVal value As Integer)
                m_TypeOfLossId = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                m_Code = value
            End Set
        End Property

        Public Property Dscr() As String
            Get
                Return m_Dscr
            End Get
            Set(ByVal value As String)
                m_Dscr = value
            End Set
        End Property

    End Class
End Namespace
