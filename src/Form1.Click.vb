' Each click on the picture box steps the form through a fixed cycle of window layouts: it grows
' from 896x504 to 1366x768, drops the border, shrinks back, then restores the border before the
' counter wraps. The counter lives in the field igs1_1 between clicks, and each layout sizes the
' picture box to match the form.
Imports System.IO.Packaging
Imports System.Xml.XPath
Imports System.Threading.Thread
Imports System.Drawing.Drawing2D


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub picOnScreen1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picOnScreen1.Click

        ' Incrementing before the checks means the branch taken is for the new value, so a counter
        ' of -1 leads to layout 0.
        igs1_1 += 1

        If igs1_1 = 0 Then
            '800x448

            Me.Location = New Size(235, 132)
            ' The location centres the window on a 1366x768 area: 235*2+896 = 1366 and 132*2+504 =
            ' 768, and the other locations follow the same sum.
            Me.Size = New Size(896, 504)
            picOnScreen1.Location = New Size(0, 0)
            ' With a border, the form's Size includes the frame, so a picture box of equal size
            ' overhangs the client area; it fits exactly only in the borderless layouts.
            picOnScreen1.Size = New Size(896, 504)

        End If

        If igs1_1 = 1 Then
            '960x540
            Me.Location = New Size(171, 96)
            Me.Size = New Size(1024, 576)
            picOnScreen1.Location = New Size(0, 0)
            picOnScreen1.Size = New Size(1024, 576)
        End If
  If igs1_1 = 2 Then
            '1200x640
            Me.Location = New Size(43, 24)
            Me.Size = New Size(1280, 720)
            picOnScreen1.Location = New Size(0, 0)
            picOnScreen1.Size = New Size(1280, 720)
        End If


        If igs1_1 = 3 Then

            '1360x769
            Me.Location = New Size(0, 0)
            Me.Size = New Size(1366, 768)
            picOnScreen1.Location = New Size(0, 0)
            picOnScreen1.Size = New Size(1366, 768)
        End If
        ' Layouts 4 and 5 are identical, as are 6 and 7, so the second click of each pair shows no
        ' change.
        If igs1_1 = 4 Then

            'Window frame disable with 1360x769 Resolved
            Me.FormBorderStyle = FormBorderStyle.None

            Me.Location = New Size(0, 0)
            Me.Size = New Size(1366, 768)
            picOnScreen1.Location = New Size(0, 0)
            picOnScreen1.Size = New Size(1366, 768)
        End If

        If igs1_1 = 5 Then

            'Window frame disable with 1360x769 Resolved
            Me.FormBorderStyle = FormBorderStyle.None

            Me.Location = New Size(0, 0)
            Me.Size = New Size(1366, 768)
            picOnScreen1.Location = New Size(0, 0)
            picOnScreen1.Size = New Size(1366, 768)
        End If
        If igs1_1 = 6 Then
            Me.FormBorderStyle = FormBorderStyle.None

            'Window frame disable with 800x448 ???
            Me.Location = New Size(235, 132)
            Me.Size = New Size(896, 504)
            picOnScreen1.Location = New Size(0, 0)
            picOnScreen1.Size = New Size(896, 504)
        End If
        If igs1_1 = 7 Then
            Me.FormBorderStyle = FormBorderStyle.None

            Me.Location = New Size(235, 132)
            Me.Size = New Size(896, 504)
            picOnScreen1.Location = New Size(0, 0)
            picOnScreen1.Size = New Size(896, 504)
        End If

        If igs1_1 = 8 Then
            ' Layouts 0 to 3 never set the border style, so this is what gives them a framed
            ' window again on the next cycle.
            Me.FormBorderStyle = FormBorderStyle.Sizable

            Me.Location = New Size(235, 132)
            Me.Size = New Size(896, 504)
            picOnScreen1.Location = New Size(0, 0)
            picOnScreen1.Size = New Size(896, 504)
        End If

       
        ' At 9 no layout is applied, and -1 makes the next click land on 0.
        If igs1_1 >= 9 Then

            igs1_1 = -1
        End If

    End Sub

End Class
