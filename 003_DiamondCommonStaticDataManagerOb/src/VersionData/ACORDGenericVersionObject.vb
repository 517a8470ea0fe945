' Adds an ACORD code to the generic version object. The code is read from an optional acord_code
' column after the inherited fields are loaded.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public MustInherit Class ACORDGenericVersionObject
        Inherits GenericVersionObject

        <DataMember(Name:="AcordCode")> _
        Private m_AcordCode As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' The base load runs first and already calls LoadObjectSpecificFromDataRow, so that hook
        ''' runs before AcordCode is set from this row.
        ''' </summary>
        Public Overrides Sub LoadFromDataRow(ByVal dr As System.Data.DataRow)

            MyBase.LoadFromDataRow(dr)

            ' A missing column leaves an empty string rather than Nothing, and a DBNull value also
            ' becomes empty.
            If (dr.Table.Columns.Contains("acord_code")) Then
                AcordCode = Convert.ToString(dr("acord_code"))
            Else
                AcordCode = String.Empty
            End If

        End Sub

        Public Property AcordCode() As String
            Get
                Return m_AcordCode
            End Get
            Set(ByVal value As String)
                m_AcordCode = value
            End Set
        End Property

    End Class
End Namespace
