Imports System.ServiceModel
Namespace PolicyService.SaveMIBInspection

#Region " Message Data "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' SaveMIBInspections request data
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Class RequestData
        Inherits RequestDataBase

#Region " Fields  "

        ''' <summary>
        ''' The fields are Protected, so derived types can set them directly, bypassing the
        ''' properties.
        ''' </summary>
        Protected m_MIBInspection As Objects.Policy.MIBInspection

        ''' <summary>
        ''' Reads go through the Boolean property, so an unset Nothing converts to False there.
        ''' Telling "not set" apart from False needs the field itself. The implicit Object to
        ''' Boolean conversion in the getter relies on Option Strict Off.
        ''' </summary>
        Protected m_ReloadInspections As Object 'Despite being a boolean - need to make this an Object type to remove possible default value.
#End Region

#Region " Properties "

        ''' <summary>
        ''' Property to hold the updated MIBInspection object
        ''' </summary>
        Public Property MIBInspection As Objects.Policy.MIBInspection
            Get
                Return Me.m_MIBInspection
            End Get
            Set(ByVal Value As Objects.Policy.MIBInspection)
                Me.m_MIBInspection = Value
            End Set
        End Property
        ''' <summary>
        ''' Property to indicate if updates have been made to the MIBInspection object
        ''' </summary>
        Public Property ReloadInspections As Boolean
            Get
                Return Me.m_ReloadInspections
            End Get
            Set(ByVal Value As Boolean)
                ' The setter always stores a boxed Boolean, so after any assignment the field is
                ' no longer Nothing, even when the value is False.
                Me.m_ReloadInspections = Value
            End Set
        End Property
#End Region

    End Class

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' SaveMIBInspections response data
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Fields "

        <Runtime.Serialization.DataMember(Name:="MIBInspections")>
        Protected m_MIBInspections As Objects.InsCollection(Of Objects.Policy.MIBInspection)
#End Region

#Region " Properties "

        ''' <summary>
        ''' Collection of MIBInspections on the policy
        ''' </summary>
        Public Property MIBInspections As Objects.InsCollection(Of Objects.Policy.MIBInspection)
            Get
                ' This returns the field as it is, so callers get Nothing when the service sets no
                ' collection.
                Return Me.m_MIBInspections
            End Get
            Set(ByVal Value As Objects.InsCollection(Of Objects.Policy.MIBInspection))
                Me.m_MIBInspections = Value
            End Set
        End Property
#End Region

    End Class

#End Region

#Region " Request / Response "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' SaveMIBInspections request
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <MessageContract(WrapperName:="SaveMIBInspections.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' SaveMIBInspections response
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <MessageContract(WrapperName:="SaveMIBInspections.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region
End Namespace
