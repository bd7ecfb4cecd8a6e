Imports System.Collections.Generic
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helper: starts the real frmMain and answers its modal message boxes and dialogs from a
''' timer, as a user would.
''' </summary>
Public Module Ui

    Public Function Start() As frmMain
        Dim form As New frmMain()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Runs act. Each message box that opens meanwhile is read and closed; any other modal form
    ''' is handed to answer, which fills it in and closes it. Returns the messages read.
    ''' </summary>
    Public Function Answering(act As Action, Optional answer As Action(Of Form) = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
                    If Not open.Modal OrElse Not open.Visible Then Continue For
                    Dim text As FieldInfo = open.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                    If text IsNot Nothing Then
                        messages.Add(CStr(text.GetValue(open)))
                        open.Close()
                    ElseIf answer IsNot Nothing Then
                        answer(open)
                    Else
                        open.Close()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            act()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return messages
    End Function

    Public Function Find(Of T As Control)(parent As Control, Optional text As String = Nothing) As T
        For Each child As Control In parent.Controls
            If TypeOf child Is T AndAlso (text Is Nothing OrElse child.Text = text) Then Return DirectCast(child, T)
            Dim inner As T = Find(Of T)(child, text)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>Types a path into a file dialog's name box and presses its Save or Open button.</summary>
    Public Sub ChooseFile(dialog As Form, path As String)
        For Each box As ComboBox In dialog.Controls.OfType(Of ComboBox)()
            If box.DropDownStyle <> ComboBoxStyle.DropDownList Then box.Text = path
        Next
        Dim button As Button = If(Find(Of Button)(dialog, "Save"), Find(Of Button)(dialog, "Open"))
        button.PerformClick()
    End Sub

    ''' <summary>Whether the pixel is not white.</summary>
    Public Function Dark(picture As Bitmap, x As Integer, y As Integer) As Boolean
        Dim c As Color = picture.GetPixel(x, y)
        Return c.R < 200 OrElse c.G < 200 OrElse c.B < 200
    End Function

    ''' <summary>Counts the pixels that are not white.</summary>
    Public Function Inked(picture As Bitmap) As Integer
        Dim count As Integer
        For x As Integer = 0 To picture.Width - 1
            For y As Integer = 0 To picture.Height - 1
                If Dark(picture, x, y) Then count += 1
            Next
        Next
        Return count
    End Function

    ''' <summary>The colours of all pixels, for comparing two pictures.</summary>
    Public Function Pixels(picture As Bitmap) As Integer()
        Dim colours As New List(Of Integer)
        For y As Integer = 0 To picture.Height - 1
            For x As Integer = 0 To picture.Width - 1
                colours.Add(picture.GetPixel(x, y).ToArgb())
            Next
        Next
        Return colours.ToArray()
    End Function

    ''' <summary>The picture a control draws, or the part of it inside area.</summary>
    Public Function Snap(control As Control, Optional area As Rectangle = Nothing) As Bitmap
        Dim picture As New Bitmap(control.Width, control.Height)
        control.DrawToBitmap(picture, New Rectangle(0, 0, control.Width, control.Height))
        If area.IsEmpty Then Return picture
        Return picture.Clone(area, picture.PixelFormat)
    End Function
End Module
