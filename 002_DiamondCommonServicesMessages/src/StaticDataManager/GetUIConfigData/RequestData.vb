Imports System.Runtime.Serialization

Namespace StaticDataManager.GetUIConfigData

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
        ''' Starts True only for objects built with New. The deserializer skips field initializers,
        ''' so a message lacking this element gives False.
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
        ''' EmitDefaultValue is True, so a CacheEdition of 0 is still written under its property
        ''' name.
        ''' </summary>
        <DataMember(EmitDefaultValue:=True)> Public Property CacheEdition As Int32

    End Class

End Namespace
