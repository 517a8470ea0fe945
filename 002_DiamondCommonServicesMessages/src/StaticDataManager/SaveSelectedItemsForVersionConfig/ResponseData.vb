Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.StaticDataManager.Config

Namespace StaticDataManager.SaveSelectedItemsForVersionConfig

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
        ''' Only True is ever written. False is the default and is omitted; the receiver still reads
        ''' False, because a missing Boolean member deserializes to its default.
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
