Imports System.Runtime.Serialization

Namespace StaticDataManager.GetSystemSettingsData

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' DO NOT MODIFY.  This code is auto-generated.  If modifications/extensions
    ''' are required, add code to subclasses.
    ''' </summary>
    ''' ------------------------------------------------------------------------
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the LoadAsDataSet</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="LoadAsDataSet", EmitDefaultValue:=True)> Private m_LoadAsDataSet As [Boolean] = True


        ''' <summary>
        ''' True only for objects built with New: deserialization skips field initializers, so a
        ''' message without this element yields False.
        ''' </summary>
        Public Property LoadAsDataSet() As [Boolean]
            Get
                Return m_LoadAsDataSet
            End Get
            Set(ByVal value As [Boolean])
                m_LoadAsDataSet = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized under the name CacheEdition; EmitDefaultValue is True, so 0 is sent
        ''' explicitly.
        ''' </summary>
        <DataMember(EmitDefaultValue:=True)> Public Property CacheEdition As Int32

    End Class

End Namespace
