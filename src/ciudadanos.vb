' Holds an error code, an error message and an array of ciudadano entries for XML serialization in
' the given namespace, written as unqualified elements in that order. Each setter stores its value
' and then raises PropertyChanged, so listeners are notified on every assignment, even when the
' value is unchanged.
Option Strict On
Option Explicit On


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.registrocivil.gob.ec")>  _
Public Class ciudadanos
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private codigoErrorField As String
    
    Private errorField As String
    
    Private personaField() As ciudadano
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property codigoError() As String
        Get
            Return Me.codigoErrorField
        End Get
        Set
            Me.codigoErrorField = value
            ' The event fires after the field is stored, so a handler reading codigoError already
            ' sees the new value.
            Me.RaisePropertyChanged(My.Resources.Resource.getText(866394140))
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
    Public Property [error]() As String
        Get
            Return Me.errorField
        End Get
        Set
            Me.errorField = value
            Me.RaisePropertyChanged(My.Resources.Resource.getText(866394122))
        End Set
    End Property
    
    ''' <summary>
    ''' With IsNullable true, a Nothing entry inside the array is written as a nil persona element
    ''' instead of being skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("persona", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
    Public Property persona() As ciudadano()
        Get
            Return Me.personaField
        End Get
        Set
            Me.personaField = value
            Me.RaisePropertyChanged(My.Resources.Resource.getText(866394174))
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent does nothing when no handler is attached, so setting properties needs no
        ' subscriber.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
