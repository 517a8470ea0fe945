Imports System.Runtime.Serialization

Namespace SystemData

    ''' <summary>
    '''     Represents validation messages for various aspects of the system.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ValidationMessageType
        Inherits GenericSystemObject

#Region "Declarations"

        ''' <summary>
        ''' This class inherits GenericSystemObject rather than the description base, so the text
        ''' lives in its own Message member.
        ''' </summary>
        <DataMember(Name:="ValidationMessageTypeId")> _
        Private m_ValidationMessageTypeId As Integer

        ''' <summary>
        ''' Any {#} replacement markers are kept in the text as loaded. This class does no
        ''' substitution.
        ''' </summary>
        <DataMember(Name:="Message")> _
        Private m_Message As String

#End Region

#Region "Class Constructors"

        ''' <summary>
        ''' Creates an instance of the validationmessagetype object
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Creates an instance of the validationmessagetype object based upon a DataRowview
        ''' </summary>
        ''' <param name="drv">DataRowView that represents an instance of a validationmessagetype object</param>
        Public Sub New(ByVal drv As DataRowView)
            ' drv.Row is read before the base constructor runs, so passing Nothing throws
            ' NullReferenceException.
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Create an instance of the validationmessagetype object based upon a datarow
        ''' </summary>
        ''' <param name="dr">DataRow that represents an instance of a validationmessagetype object</param>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region "Inherited Functions"

        ''' <summary>
        ''' This overloaded function retrieves the data from the datarow and assigns the data to the appropriate properties.
        ''' </summary>
        ''' <param name="dr"> DataRow that represents an validationmessagetype with all of the properties.</param>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)

            Me.ValidationMessageTypeId = CType(dr("validationmessagetype_id"), Integer)
            ' ToString turns a null message column into an empty string, but the id above throws
            ' InvalidCastException when null.
            Me.Message = dr("message").ToString

        End Sub

#End Region

#Region "Class Properties"

        Public Property ValidationMessageTypeId() As Integer
            Get
                Return Me.m_ValidationMessageTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_ValidationMessageTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' This is the message associated with the type (replacement strings will be stored as {#})
        ''' </summary>
        ''' <value>String</value>
        Public Property Message() As String
            Get
                Return Me.m_Message
            End Get
            Set(ByVal Value As String)
                ' Only loading from a row maps null to an empty string. This setter stores Nothing
                ' as given.
                Me.m_Message = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
