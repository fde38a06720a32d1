' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6), which is
' not to be had here: only the members that LoadView calls, written from its callers.
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        ''' <summary>Shows the form; Modal 1 shows it as a dialog owned by OwnerForm.</summary>
        Public Sub ShowForm(ByVal Form As Form, Optional ByVal Modal As Integer = 0, Optional ByVal OwnerForm As Form = Nothing)
            If Modal = 1 Then
                Form.ShowDialog(OwnerForm)
            Else
                Form.Show(OwnerForm)
            End If
        End Sub

        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            Return Global.Microsoft.VisualBasic.Strings.Format(Expression, Style)
        End Function

    End Module

    ''' <summary>The labels of a control array, each found by the index given to SetIndex.</summary>
    Public Class LabelArray
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly labels As New Dictionary(Of Short, Label)

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal label As Label, ByVal index As Short)
            labels(index) = label
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Short) As Label
            Get
                Return labels(index)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    ''' <summary>Lists the names of the files in Path that match Pattern.</summary>
    Public Class FileListBox
        Inherits ListBox

        Private folder As String = "."
        Private mask As String = "*.*"

        Public Property Path() As String
            Get
                Return folder
            End Get
            Set(ByVal value As String)
                folder = value
                List()
            End Set
        End Property

        Public Property Pattern() As String
            Get
                Return mask
            End Get
            Set(ByVal value As String)
                mask = value
                List()
            End Set
        End Property

        Private Sub List()
            Items.Clear()
            If Not Directory.Exists(folder) Then Exit Sub
            For Each file As String In Directory.GetFiles(folder, mask)
                Items.Add(IO.Path.GetFileName(file))
            Next
        End Sub

    End Class

    ''' <summary>Lists the folders under Path, opens one on a double click and raises Change when Path changes.</summary>
    Public Class DirListBox
        Inherits ListBox

        Private folder As String = "."

        Public Event Change As EventHandler

        Public Property Path() As String
            Get
                Return folder
            End Get
            Set(ByVal value As String)
                If value = folder Then Exit Property
                folder = value
                Items.Clear()
                If Directory.Exists(folder) Then
                    For Each child As String In Directory.GetDirectories(folder)
                        Items.Add(IO.Path.GetFileName(child))
                    Next
                End If
                RaiseEvent Change(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>A double click opens the folder clicked, as a user picks a folder.</summary>
        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            If SelectedItem IsNot Nothing Then Path = IO.Path.Combine(folder, CStr(SelectedItem))
        End Sub

    End Class

    ''' <summary>The machine's drives; Drive shows and selects the drive that it is given.</summary>
    Public Class DriveListBox
        Inherits ComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            For Each root As String In Directory.GetLogicalDrives()
                Items.Add(root)
            Next
        End Sub

        Public Property Drive() As String
            Get
                Return CStr(SelectedItem)
            End Get
            Set(ByVal value As String)
                If Not Items.Contains(value) Then Items.Add(value)
                SelectedItem = value
            End Set
        End Property

    End Class

End Namespace
