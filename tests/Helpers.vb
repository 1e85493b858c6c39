Imports System.Collections.Generic

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Starts the main form as the program does, answers its modal dialogs, and reads the viewer
' stand-in's private state where the form sets a value it never reads back.
Module Helpers

    Function StartForm() As Global.RxClientViewSample.RxClientViewSample
        Dim form As New Global.RxClientViewSample.RxClientViewSample()
        form.Show()
        Return form
    End Function

    ' Runs answer on the first open form of type T, with the given title if one is given, once it shows.
    Sub Answer(Of T As Form)(ByVal answer As Action(Of T), Optional ByVal title As String = Nothing)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                    If TypeOf open Is T AndAlso open.Visible AndAlso (title Is Nothing OrElse open.Text = title) AndAlso Not TypeOf open Is Global.RxClientViewSample.RxClientViewSample Then
                        timer.Stop()
                        answer(CType(open, T))
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
    End Sub

    Function Peek(ByVal view As Object, ByVal field As String) As Object
        Return view.GetType().GetField(field, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(view)
    End Function

    ' Writes an uncompressed grey TIFF file of the given size with the given number of pages
    ' (Mono's System.Drawing cannot save more than one page).
    Function Drawing(ByVal width As Integer, ByVal height As Integer, Optional ByVal pages As Integer = 1) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".tif")
        Using file As New IO.BinaryWriter(IO.File.Create(path))
            file.Write(New Byte() {&H49, &H49, 42, 0})
            file.Write(8)
            For page As Integer = 1 To pages
                Dim data As Integer = CInt(file.BaseStream.Position) + 2 + 9 * 12 + 4
                file.Write(CShort(9))
                For Each entry In {({256, 4, width}), ({257, 4, height}), ({258, 3, 8}), ({259, 3, 1}), ({262, 3, 1}),
                                   ({273, 4, data}), ({277, 3, 1}), ({278, 4, height}), ({279, 4, width * height})}
                    file.Write(CShort(entry(0)))
                    file.Write(CShort(entry(1)))
                    file.Write(1)
                    file.Write(entry(2))
                Next
                file.Write(If(page < pages, data + width * height, 0))
                file.Write(New Byte(width * height - 1) {})
            Next
        End Using
        Return path
    End Function

    ' Presses the button with the given text anywhere in the dialog.
    Sub Press(ByVal dialog As Form, ByVal text As String)
        Descendants(dialog).OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Sub

    Private Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    ' Picks the file in the Open dialog the way a user does: types its name and presses Open.
    Sub OpenFile(ByVal form As Global.RxClientViewSample.RxClientViewSample, ByVal path As String)
        Answer(Of Form)(
            Sub(dialog)
                Dim boxes = dialog.Controls.OfType(Of ComboBox)().Where(Function(c) c.Text = "")
                boxes.First().Text = path
                Press(dialog, "Open")
            End Sub)
        form.mnuOpen.PerformClick()
    End Sub

End Module
