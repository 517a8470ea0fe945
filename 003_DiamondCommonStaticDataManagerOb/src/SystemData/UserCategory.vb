Imports System.Runtime.Serialization

Namespace SystemData

    ''' <summary>
    ''' Represents a category of system users.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UserCategory
        Inherits GenericDescriptionSystemObject

#Region "Declarations"
        ''' <summary>
        ''' The serialized member name comes from this Name, not the field name, so it must stay
        ''' stable for existing clients.
        ''' </summary>
        <DataMember(Name:="UserCategoryId")> _
               Private m_UserCategoryId As Integer

#End Region

#Region "Class Constructors"
        ''' <summary>
        ''' Creates an instance of the usercategory object
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Creates an instance of the usercategory object based upon a DataRowview
        ''' </summary>
        ''' <param name="drv">DataRowView that represents an instance of a usercategory object</param>
        Public Sub New(ByVal drv As DataRowView)
            ' drv.Row is read before the base constructor runs, so passing Nothing throws
            ' NullReferenceException.
            MyBase.new(drv.Row)
        End Sub

        ''' <summary>
        ''' Create an instance of the usercategory object based upon a datarow
        ''' </summary>
        ''' <param name="dr">DataRow that represents an instance of a usercategory object</param>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region "Inherited Functions"

        ''' <summary>
        ''' This overloaded function retrieves the data from the datarow and assigns the data to the appropriate properties.
        ''' </summary>
        ''' <param name="dr"> DataRow that represents an usercategory with all of the properties.</param>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Only the id is read in this override. A null usercategory_id throws
            ' InvalidCastException.
            Me.UserCategoryId = CType(dr("usercategory_id"), Integer)

        End Sub

#End Region

#Region "Class Properties"

        Public Property UserCategoryId() As Integer
            Get
                Return Me.m_UserCategoryId
            End Get
            Set(ByVal Value As Integer)
                Me.m_UserCategoryId = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
