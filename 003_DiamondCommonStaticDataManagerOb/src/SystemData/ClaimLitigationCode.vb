' Represents one claim litigation code lookup row, adding an integer id to the description data
' held by the base class.
Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' ClaimLitigationCode object
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimLitigationCode
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        ''' <summary>
        ''' Serialized as ClaimLitigationCodeId. It stays 0 on an object built with the
        ''' parameterless constructor.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLitigationCodeId")> Private m_ClaimLitigationCodeId As Integer
#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Unwraps the view to its DataRow so loading follows the same path as the DataRow
            ' constructor.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' If the column arrives as a fractional number, CInt rounds half to even, so 2.5
            ' becomes 2 and 3.5 becomes 4. DBNull throws.
            Me.ClaimLitigationCodeId = CInt(dr("claimlitigationcode_id"))
        End Sub

#End Region

#Region " Properties "

        Public Property ClaimLitigationCodeId() As Integer
            Get
                Return m_ClaimLitigationCodeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimLitigationCodeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
