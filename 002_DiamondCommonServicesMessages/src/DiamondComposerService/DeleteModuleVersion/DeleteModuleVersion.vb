' Defines the message pair for deleting a module version. The request names the customer, module,
' target product type version and disposition, and the response returns a single success flag.
' RequestData is carried inside Request and ResponseData inside Response through the generic base
' classes.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DiamondComposerService.DeleteModuleVersion
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, a CustomerId or ModuleId of 0 is left out of the message.
        ''' The reader then sees the Short default 0, so the value still arrives unchanged.
        ''' </summary>
        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> Private m_CustomerId As Short

        <DataMember(Name:="ModuleId", EmitDefaultValue:=False)> Private m_ModuleId As Short

        ''' <summary>
        ''' Unlike the two fields above, this field and DispositionId are always written, so an
        ''' explicit 0 is sent. The -1 start value holds only for objects built in code, because the
        ''' serializer skips field initializers; a message without this member yields 0, not -1.
        ''' </summary>
        <DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=True)> Private m_TargetProductTypeVersionId As Integer = -1

        <DataMember(Name:="DispositionId", EmitDefaultValue:=True)> Private m_DispositionId As Short

        ''' <summary>
        ''' </summary>
        ''' <value>Must be 0 or 1.</value>
        ''' <returns>Customer ID.</returns>
        ''' <remarks></remarks>
        Public Property CustomerId() As Short
            Get
                Return m_CustomerId
            End Get
            Set(value As Short)
                m_CustomerId = value
            End Set
        End Property

        ''' <summary>
        ''' </summary>
        ''' <value>Module ID.</value>
        ''' <returns>Module ID.</returns>
        ''' <remarks></remarks>
        Public Property ModuleId() As Short
            Get
                Return m_ModuleId
            End Get
            Set(value As Short)
                m_ModuleId = value
            End Set
        End Property

        ''' <summary>
        ''' </summary>
        ''' <value>Target ProductTypeVersion.</value>
        ''' <returns>Target ProductTypeVersion.</returns>
        ''' <remarks></remarks>
        Public Property TargetProductTypeVersionId() As Integer
            Get
                Return m_TargetProductTypeVersionId
            End Get
            Set(value As Integer)
                m_TargetProductTypeVersionId = value
            End Set
        End Property

        ''' <summary>
        ''' </summary>
        ''' <value>Disposition ID.</value>
        ''' <returns>Disposition ID.</returns>
        ''' <remarks></remarks>
        Public Property DispositionId() As Short
            Get
                Return m_DispositionId
            End Get
            Set(value As Short)
                m_DispositionId = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is left out of the message and read back as the Boolean default False, so
        ''' only True is written explicitly.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        ''' <summary>
        ''' </summary>
        ''' <value>Success indicator.</value>
        ''' <returns>Success indicator.</returns>
        ''' <remarks></remarks>
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper names tie these messages to this operation, and client and service must use the
    ''' same names.
    ''' </summary>
    <MessageContract(WrapperName:="DeleteModuleVersion.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeleteModuleVersion.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
