Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.StaticDataManager.Config

Namespace StaticDataManager.ValidateVersionConfiguration

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' DO NOT MODIFY.  This code is auto-generated.  If modifications/extensions
    ''' are required, add code to subclasses.
    ''' </summary>
    ''' ------------------------------------------------------------------------
    <KnownType(GetType(StaticDataVersionConfig))>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the Success</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As [Boolean]


        ''' <summary>
        ''' A False result is omitted since it is the default, and the receiver reads False when the
        ''' element is missing, so only True actually travels on the wire.
        ''' </summary>
        Public Property Success() As [Boolean]
            Get
                Return m_Success
            End Get
            Set(ByVal value As [Boolean])
                m_Success = value
            End Set
        End Property

    End Class

End Namespace
