Imports System.Xml.Serialization


Namespace SystemData
    ''' <summary>
    ''' Represents a Elios Action Code.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class EliosActionCode : Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' Data-contract serialization uses the explicit name "EliosActionCodeId", so renaming this
        ''' private field does not change the serialized member name.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(name:="EliosActionCodeId")> _
        Private m_EliosActionCodeId As Integer

        ''' <summary>
        ''' Stays 0 until it is set directly or loaded from a row.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(name:="EliosRiskTypeId")> _
        Private m_EliosRiskTypeId As Integer

        Sub New()
            MyBase.new()
        End Sub


        ''' <summary>
        ''' Hands the view's underlying row to the base constructor, so a row view and its row
        ''' produce the same object.
        ''' </summary>
        Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.new(drv.Row)
        End Sub

        Sub New(ByVal dr As System.Data.DataRow)
            MyBase.new(dr)
        End Sub


        ''' <summary>
        ''' Both columns are required. If the second read throws, EliosActionCodeId has already been
        ''' assigned.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A missing column throws ArgumentException, and DBNull throws InvalidCastException.
            EliosActionCodeId = CInt(dr("eliosactioncode_id"))
            ' CInt also accepts numeric strings and decimals, rounding halves to even (2.5 becomes
            ' 2, 3.5 becomes 4).
            EliosRiskTypeId = CInt(dr("eliosrisktype_id"))
        End Sub

        ''' <summary>
        ''' The setter stores any integer unchecked, so 0 or negative ids are kept as given.
        ''' </summary>
        Public Property EliosActionCodeId() As Integer
            Set(ByVal Value As Integer)
                m_EliosActionCodeId = Value
            End Set
            Get
                Return m_EliosActionCodeId
            End Get
        End Property

        ''' <summary>
        ''' Like the action code id, this is stored without validation or lookup.
        ''' </summary>
        Public Property EliosRiskTypeId() As Integer
            Set(ByVal Value As Integer)
                m_EliosRiskTypeId = Value
            End Set
            Get
                Return m_EliosRiskTypeId
            End Get
        End Property


    End Class
End Namespace
