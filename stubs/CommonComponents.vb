' Stand-in for the maker's CommonComponents control library, which no registry serves: plain
' WinForms controls with just the members the dialog sets and calls.
Imports System.Drawing
Imports System.Windows.Forms

Namespace CommonComponents

    Public Enum SplitWordMatchModes
        None
    End Enum

    Public Class ExTextComboBox
        Inherits ComboBox

        Public Enum DropDownStyles
            DropDownList = ComboBoxStyle.DropDownList
        End Enum

        Public Property CodeMember As String
        Public Property SplitWordMatchMode As SplitWordMatchModes

        Public Shadows Property DropDownStyle As DropDownStyles
            Get
                Return CType(MyBase.DropDownStyle, DropDownStyles)
            End Get
            Set(value As DropDownStyles)
                MyBase.DropDownStyle = CType(value, ComboBoxStyle)
            End Set
        End Property

        ''' <summary>Nothing clears the selection instead of throwing.</summary>
        Public Shadows Property SelectedValue As Object
            Get
                Return MyBase.SelectedValue
            End Get
            Set(value As Object)
                If value Is Nothing Then
                    SelectedIndex = -1
                Else
                    MyBase.SelectedValue = value
                End If
            End Set
        End Property

        Public Sub SelectFirstValue()
            If Items.Count > 0 Then SelectedIndex = 0
        End Sub
    End Class

    Public Class FlatTabControl
        Inherits TabControl

        Public Property FocusLineColor As Color
        Public Property TabHeaderHotForeColor As Color
    End Class

End Namespace
