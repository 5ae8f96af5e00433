' Builds a photo viewer form for one or more herds: on load it scales every top-level control to
' the screen, lists the configured herds, fills the photo name lists and shows the first set.
' Photo names come either from a comma-separated saved list, which is checked against JPG files in
' the herd's CowPhotos folder, or from a scan of that folder filtered by the active list. Zooming
' goes through the shared arrow factor: a key press sets it and then calls arrowclick, which
' rescales and re-centres PBX.
Partial Public Class VeiwPhotos
    Inherits System.Windows.Forms.Form

    Private Sub VeiwPhotos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Any key first resets the factor to 1. "<" or "," then gives 0.95 (shrink by 5%) and ">"
        ' or "." gives 1.05. Other keys leave it at 1 and do not zoom.
        arrow = 1
        If e.KeyChar = "<"c Or e.KeyChar = ","c Then
            arrow -= 0.05
            arrowclick()
        End If

        If e.KeyChar = ">"c Or e.KeyChar = "."c Then
            arrow += 0.05
            arrowclick()
        End If
    End Sub

    Private Sub VeiwPhotos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The fixed size and position are set before ResizeControls so the hidden add-photo box is
        ' scaled along with the other controls.
        addphotobox.Width = 809
        addphotobox.Height = 471
        addphotobox.Left = 13
        addphotobox.Top = 32
        ResizeControls()
        CenterToParent()
        addphotobox.Visible = False
        ' USER DIRECTORY
        Custdir = My.Settings.UserDir & "\" & My.Settings.Herdone
        herdslbl.Text = My.Settings.Herdone
        If My.Settings.Herdtwo <> "none" Then herdsbtn.Visible = True
        herdslst.Items.Add(My.Settings.Herdone)
        If My.Settings.Herdtwo <> "none" Then herdslst.Items.Add(My.Settings.Herdtwo)
        If My.Settings.Herdthree <> "none" Then herdslst.Items.Add(My.Settings.Herdthree)
        If My.Settings.Herdfour <> "none" Then herdslst.Items.Add(My.Settings.Herdfour)
        herds = herdslst.Items.Count
        If herds = 1 Then herdsbtn.Visible = False

        getphotonames()
        ' here is reset to 0 before GetNextset so the first set starts at the first listed photo.
        here = 0
        GetNextset()
        activebtn.BackColor = System.Drawing.Color.FromArgb(0, 62, 85)

        If My.Computer.Mouse.WheelExists Then
            If My.Computer.Mouse.WheelScrollLines = 0 Then MsgBox("If Rotating the mouse wheel does not resize photos it may be because your mouse wheel is set to scroll ZERO lines per wheel click--see Control Panel to re-set")
        Else
            MsgBox("Your Mouse has no scroll wheel or is not being detected. Use the > and < keys to enlarge and reduce Photos--position pointer as needed")
        End If


    End Sub
    ''' <summary>
    ''' Moves PBX so the point under the mouse shifts toward the form's centre, then scales it by
    ''' arrow. For example, 800x600 at 1.05 becomes 840x630. Shrinking stops below width 500 and
    ''' growing stops above 5000. Any exception falls back to normalsize.
    ''' </summary>
    Private Sub arrowclick()
        Dim lastH, lastW, zoom As Double
        Dim midX, midY, newX, newY As Integer
        lastH = PBX.Height
        lastW = PBX.Width
        Try
            midX = Me.Width / 2
            midY = Me.Height / 2

            newX = PointToClient(MousePosition).X
            newY = PointToClient(MousePosition).Y
            zoom = arrow
            If PBX.Width < 500 And zoom < 1 Then Exit Sub
            If PBX.Width > 5000 And zoom > 1 Then Exit Sub
            If zoom > 0 Then   ' Increase Size of Picture box 
                PBX.Top = midY - newY + PBX.Top
                PBX.Left = midX - newX + PBX.Left
                PBX.Size = New Size(lastW * zoom, lastH * zoom)
            End If
            If zoom < 0 Then    ' Decrease Size 
                ' A negative factor has 2 added before it scales both the offset and the size, so
                ' -0.1 becomes 1.9.
                zoom += 2
                PBX.Top = ((midY - newY + PBX.Top) * zoom)
                PBX.Left = ((midX - newX + PBX.Left) * zoom)
                PBX.Size = New Size(lastW * zoom, lastH * zoom)
            End If
            ' sets picture to maximized size  
            If PBX.Height > Me.Height Or PBX.Width > Me.Width Then
                Me.WindowState = FormWindowState.Maximized
            End If
            If PBX.Height < Me.Height Then
                PBX.Top = (Me.Height - PBX.Height) / 2
            End If
            If PBX.Width < Me.Width Then
                PBX.Left = (Me.Width - PBX.Width) / 2
            End If
        Catch ex As Exception
            normalsize()
        End Try
    End Sub
    Public Sub ResizeControls()
        Dim newHeight As Integer
        Dim lastHeight As Integer
        Dim lastWidth As Integer
        Dim newWidth As Integer
        Dim newFont As Single
        Dim maxH As Integer
        Dim maxW As Integer
        Dim bleh As Object
        Dim i As Integer
        Dim lastIndex As Integer
        Dim newFont2 As System.Drawing.Font
        Try
            ratio = 1
            ratioH = 0
            ratioW = 0
            maxW = My.Computer.Screen.WorkingArea.Width     ' Desktop size
            maxH = My.Computer.Screen.WorkingArea.Height
            ' With a 1280x770 working area this reserves 100 pixels each way, leaving 1180x670.
            ' Other screens reserve the same share.
            lastWidth = maxW * 100 / 1280
            lastHeight = maxH * 100 / 770
            newHeight = maxH - lastHeight
            newWidth = maxW - lastWidth
            newHeight = maxH - lastHeight
            newWidth = maxW - lastWidth
            ' Ratios are rounded to two decimals, and the smaller one is used so the form fits in
            ' both directions. For a 900x600 form, ratioW is 1.31 and ratioH is 1.12, so 1.12 is
            ' used.
            ratioH = CInt(newHeight / Me.Height * 100) / 100
            ratioW = CInt(newWidth / Me.Width * 100) / 100
            If ratioH >= ratioW Then
                ratio = ratioW
            Else
                ratio = ratioH
            End If
            Width = Width * ratio
            Height = Height * ratio
            CenterToParent()
            lastIndex = Controls.Count() - 1
            bleh = Controls
            ' Only direct children of the form are visited. Each font is rebuilt in Microsoft Sans
            ' Serif at the scaled size rounded to one decimal, so 8.25 at 1.12 becomes 9.2.
            For i = 0 To lastIndex
                Controls(i).Width = Controls(i).Width * ratio
                Controls(i).Height = Controls(i).Height * ratio
                Controls(i).Left = Controls(i).Left * ratio
                Controls(i).Top = Controls(i).Top * ratio
                newFont = Controls(i).Font.Size
                newFont = CInt(newFont * ratio * 10) / 10
                newFont2 = New Font("Microsoft Sans Serif", newFont)
                Controls(i).Font = newFont2
            Next

        Catch ex As Exception
            MessageBox.Show("173 " & ex.Message)
        End Try
    End Sub
    Private Sub getphotonames()
        Cowlstbx.Items.Clear()
        prntcowlst.Items.Clear()
        ' A saved list takes priority over the folder scan. A name is kept only when
        ' Custdir\CowPhotos\name.JPG exists, and those names are not sorted.
        If My.Settings.Photolst <> "none" And My.Settings.Photolst <> "" Then
            Dim Plist() As String
            Plist = Split(My.Settings.Photolst, ",")
            For X = 0 To Plist.Length - 1
                If My.Computer.FileSystem.FileExists(Custdir & "\CowPhotos\" & Plist(X) & ".JPG") Then
                    Cowlstbx.Items.Add(Plist(X))
                    prntcowlst.Items.Add(Plist(X))
                End If
            Next X
        Else
            ' showactive runs before the scan because the scan reads activeon and active to decide
            ' which files to include.
            showactive()
            If My.Computer.FileSystem.DirectoryExists(Custdir & "\CowPhotos") = True Then
                ' Tcount counts every file in the folder, not only images. An empty folder shows a
                ' message and returns before any sort.
                Tcount = My.Computer.FileSystem.GetFiles(Custdir & "\CowPhotos").Count
                If Tcount <= 0 Then
                    MessageBox.Show("You have no photos of Cows on file for this herd.")
                    Exit Sub
                End If
                Dim aline() As String
                aline = New System.String(12) {}
                For X = 0 To Tcount - 1
                    Dim file As String
                    file = My.Computer.FileSystem.GetFiles(Custdir & "\CowPhotos").Item(X)
                    ' Strip the folder and the extension. A name with more than one dot keeps its
                    ' full file name. Under Mono the folder may end in "/".
                    aline = Split(file.Replace("/", "\"), "\")
                    temp = aline(aline.Length - 1).ToString
                    aline = Split(temp, ".")
                    If aline.Length = 2 Then temp = aline(aline.Length - 2).ToString
                    ' In active mode only names found in active are added, and the print count
                    ' label is updated. Otherwise only names missing from active are added.
                    If activeon Then
                        If active.Contains(temp) Then
                            Cowlstbx.Items.Add(temp)
                            prntcowlst.Items.Add(temp)
                            prnthdlbl.Text = prntcowlst.Items.Count.ToString
                        End If
                    End If
                    If Not activeon Then
                        If Not active.Contains(temp) Then
                            Cowlstbx.Items.Add(temp)
                            prntcowlst.Items.Add(temp)
                        End If
                    End If
                Next
            Else
                MessageBox.Show("Sorry,You have no photos of Cows on file for this herd. -exiting form")
                Me.Close()
            End If
            ' Sorting runs only for names found by scanning the folder.
            sortphotos()

        End If
    End Sub

End Class
