' A link label that always displays its text wrapped as "(※...)" and, when clicked, opens a modal
' WhatIsThisForm showing the bare text and a multi-line description.
Imports System
Imports System.Windows.Forms
Imports System.ComponentModel

Public Class AboutLinkLabel
    Inherits LinkLabel

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    Private _text As String

    Public Overrides Property Text() As String
        Get
            Return "(※" + MyBase.Text + ")"
        End Get
        Set(ByVal value As String)

            If value IsNot Nothing AndAlso value.Length > 0 Then
                ' The wrapper is stripped before storing, so assigning the getter's output does
                ' not wrap it twice: "(※Help)" is stored as "Help". Every trailing ")" is removed,
                ' not just one.
                value = value.Replace("(※", String.Empty).TrimEnd(")"c)
            End If
            Me._text = value

            MyBase.Text = value
        End Set
    End Property


    Private _description As String
    <Editor("System.ComponentModel.Design.MultilineStringEditor, System.Design", GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property DescriptionText() As String
        Get
            Return Me._description
        End Get
        Set(ByVal value As String)
            Me._description = value
        End Set
    End Property

    Protected Overrides Sub OnLinkClicked(ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        MyBase.OnLinkClicked(e)
        ' The dialog gets the unwrapped text and is disposed once ShowDialog returns.
        Using f As New WhatIsThisForm(Me._text, Me.DescriptionText)
            f.ShowDialog()
        End Using
    End Sub
End Class
