' Represents one question attached to a claim loss type, carrying a point value and a flag for
' inverse scoring. Each row supplies the question id, the owning loss type id, the possible
' points, a category id with its description, and the scoring flag. All six are read in
' LoadObjectSpecificFromDataRow on top of the description data held by the base class. Each is
' serialized through its own DataMember field.
Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' ClaimLossTypeQuestion object
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimLossTypeQuestion
        Inherits GenericDescriptionSystemObject

#Region " Class data "

        ''' <summary>
        ''' This field holds the loss type id read from claimlosstype_id, but it is serialized under
        ''' the name ClaimLocationOfLossTypeId. Anything reading the data contract must use that
        ''' name, and changing it breaks compatibility with existing serialized data.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLocationOfLossTypeId")> Private m_ClaimLossTypeId As Integer
        <System.Runtime.Serialization.DataMember(Name:="ClaimLossTypeQuestionId")> Private m_ClaimLossTypeQuestionId As Integer
        ''' <summary>
        ''' Stored exactly as read. No range check is made, so zero or negative values pass through
        ''' unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PossiblePoints")> Private m_PossiblePoints As Integer
        <System.Runtime.Serialization.DataMember(Name:="ClaimLossTypeQuestionCategoryTypeId")> Private m_ClaimLossTypeQuestionCategoryTypeId As Integer
        ''' <summary>
        ''' Read from the category_dscr column. It is separate from the description held by the base
        ''' class.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLossTypeQuestionCategoryDescription")> Private m_ClaimLossTypeQuestionCategoryDescription As String
        <System.Runtime.Serialization.DataMember(Name:="UseInverseScoring")> Private m_UseInverseScoring As Boolean

#End Region

#Region " Constructors & Initialization "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            ' Passes the view's Row to the base so both row constructors share one load path.
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The four integer columns use CInt or Convert.ToInt32, and both throw
            ' InvalidCastException on DBNull, so every one must be non-null. A fractional value is
            ' rounded half to even, e.g. 4.5 becomes 4 and 5.5 becomes 6.
            Me.ClaimLossTypeQuestionId = CInt(dr("claimlosstypequestion_id"))
            Me.ClaimLossTypeId = CInt(dr("claimlosstype_id"))
            Me.PossiblePoints = CInt(dr("possible_points"))
            Me.ClaimLossTypeQuestionCategoryTypeId = Convert.ToInt32(dr("claimlosstypequestioncategorytype_id"))
            ' Convert.ToString turns DBNull into an empty string, so a question with no category
            ' description still loads.
            Me.ClaimLossTypeQuestionCategoryDescription = Convert.ToString(dr("category_dscr"))
            ' CBool accepts a bit or numeric column, with 0 giving False and any non-zero value
            ' True. It throws on DBNull.
            Me.UseInverseScoring = CBool(dr("use_inverse_scoring"))
        End Sub

#End Region

#Region " Properties "

        Public Property ClaimLossTypeId() As Integer
            Get
                Return m_ClaimLossTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimLossTypeId = Value
            End Set
        End Property

        Public Property ClaimLossTypeQuestionId() As Integer
            Get
                Return m_ClaimLossTypeQuestionId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimLossTypeQuestionId = Value
            End Set
        End Property

        Public Property PossiblePoints() As Integer
            Get
                Return m_PossiblePoints
            End Get
            Set(ByVal Value As Integer)
                m_PossiblePoints = Value
            End Set
        End Property

        Public Property ClaimLossTypeQuestionCategoryTypeId() As Integer
            Get
                Return m_ClaimLossTypeQuestionCategoryTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimLossTypeQuestionCategoryTypeId = value
            End Set
        End Property

        Public Property ClaimLossTypeQuestionCategoryDescription() As String
            Get
                Return m_ClaimLossTypeQuestionCategoryDescription
            End Get
            Set(ByVal value As String)
                m_ClaimLossTypeQuestionCategoryDescription = value
            End Set
        End Property

        Public Property UseInverseScoring() As Boolean
            Get
                Return m_UseInverseScoring
            End Get
            Set(ByVal value As Boolean)
                m_UseInverseScoring = value
            End Set
        End Property

#End Region

    End Class

End Namespace
