' Renames a cow throughout the herd book files. The code asks for a new name and checks it, then
' searches every configured herd for a clash. It rewrites the cow's own directory entry, record
' and pedigree tree, then walks that tree to change the old name in relatives' trees, records and
' the dam's calf list, and finally deletes or renames the photo. Shared fields carry state between
' steps: Cowname and Custdir choose which cow and herd folder getcowdir, getcowrecord, gettree and
' their put partners act on, and doit, temp and out report outcomes. A second routine changes the
' old name inside pasture list files.
Partial Public Class Mainpage
    Inherits System.Windows.Forms.Form


    Private Sub ChangeCowName()
        Dim t As Integer
        Try

            ' doit starts as "yes" and every early exit below sets it to "no", so code that reads
            ' it afterwards can tell whether the rename went ahead.
            doit = "yes"
            ' Snapshots of the current name, herd number and folder are taken before the clash
            ' search changes Cowname and Custdir.
            OldName = Cowname
            temphdnum = herdnumber
            damdir = Custdir
            MessageBox.Show("The most common reason to change a cow's name is to reuse the tag number of a long ago culled cow, I recomend putting a letter or the @ sign in front of name -you cannot use the # sign or a *")
            ' The default answer is "@" plus the current name, so pressing OK reuses the old tag
            ' with an @ prefix; Cancel or a cleared box gives an empty string and exits.
            temp = InputBox("Enter a 1 to sixteen character New name for click Ok to accept suggestion for " + Cowname, "Change Cow Name", "@" + Cowname, 600, 300)
            If temp = "" Then
                doit = "no"
                Exit Sub
            End If
            ' The length test runs before trimming, so surrounding spaces count; a 16 character
            ' entry is refused here.
            If Len(temp) > 15 Then
                MessageBox.Show("Max length for cowname is 15 characters....start over")
                doit = "no"
                Exit Sub
            End If
            ' Only the first character is tested for # or *, but a comma anywhere is refused,
            ' because pasture files are comma separated and are split on commas when renamed.
            If Mid(temp, 1, 1) = "#" Or Mid(temp, 1, 1) = "*" Or temp.Contains(",") Then
                MessageBox.Show("can't use # or * to start tag number - start over....")
                doit = "no"
                Exit Sub
            End If
            ' The stored name is trimmed and uppercased, so " ab12 " becomes "AB12".
            temp = temp.Trim.ToUpper
            ' MessageBox.Show returns a DialogResult; 2 is Cancel, 1 is OK.
            tempnum = MessageBox.Show("Change " + Cowname + " to " + temp + " ?", "Change Cow Name", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If tempnum = 2 Then
                ' message box cancel
                doit = "no"
                Exit Sub
            End If

            ' An entry of only spaces passes the empty check above but trims to nothing, so it is
            ' caught here.
            If temp.Trim = "" Then
                doit = "no"
                Exit Sub
            End If
            NewCName = temp
            Cnametxbx.Text = NewCName
            damdir = Custdir
            ' Cowname holds the new name so getcowdir searches for it in each herd.
            Cowname = NewCName
            t = 1
            temp = ""
            addcow = "yes"

            ' getcowdir sets temp to "cowinherd" when the name is found; otherwise t moves to the
            ' next herd. Herd one sits directly under UserDir while herds two to four sit under
            ' Herdbook. With herds = 2, herds 1 and 2 are searched and the loop exits when t
            ' reaches 3.
            While Not (temp = "cowinherd")


                If t = 1 Then
                    Custdir = My.Settings.UserDir + "\" + My.Settings.Herdone
                End If
                If t = 2 Then
                    Custdir = My.Settings.UserDir + "\Herdbook\" + My.Settings.Herdtwo
                End If
                If t = 3 Then
                    Custdir = My.Settings.UserDir + "\Herdbook\" + My.Settings.Herdthree
                End If
                If t = 4 Then
                    Custdir = My.Settings.UserDir + "\Herdbook\" + My.Settings.Herdfour

                End If
                Call getcowdir()

                If Not (temp = "cowinherd") Then
                    t = t + 1
                    If t > herds Then Exit While
                End If
            End While

            ' set addcow back to no so plenty on pastures
            If temp = "cowinherd" Then
                MessageBox.Show(NewCName + "New name all ready in Herd must use a different name....start over", "Cow in Herd", MessageBoxButtons.OK, MessageBoxIcon.Information)
                temp = "cowinherd"
                ' Only the text box is restored here; none of the files have been touched yet.
                Cnametxbx.Text = OldName
                doit = "no"
                Exit Sub
            End If

            ' The displayed image is disposed before being replaced with the default photo.
            Cowphotobx.Image.Dispose()
            Cowphotobx.Image = My.Resources.defaltphoto
            Cowphotobx.Location = New Point(7, 100)
            ' Custdir and Cowname go back to the original folder and old name so the cow's
            ' directory entry, record and tree load; Cowname then switches to the new name before
            ' each put call.
            Custdir = damdir
            CwRemovelbl.Visible = True
            ProgressBar1.Visible = True
            ' The bar maximum is one more than the herd size setting.
            ProgressBar1.Maximum = My.Settings.Herdsize + 1
            Cowname = OldName
            addcow = "no"
            Call getcowdir()
            Call getcowrecord()
            Call gettree()
            Cowname = NewCName
            Call putcowdir()
            ' cow(1) in the record and tree(9) in the tree hold the cow's own name.
            cow(1) = NewCName
            Call putcowrecord()
            tree(9) = NewCName
            Call puttree()
            Dim tempdam As String
            ' The dam's name is saved now because every gettree call below replaces the tree
            ' array.
            tempdam = tree(1)

            ' Mtree keeps a copy of this cow's 24 tree entries, since loading relatives' trees
            ' overwrites tree.
            For zz = 1 To 24

                Mtree(zz) = tree(zz)
            Next

            'set treesearch on to skip photo loads in trees
            treesearch = "on"
            '  set treesearch to "on" to cancel photo loads in locatecows  -  then reset to 'off'
            ' find cow check trees to find Offspring and change name
            'all relatives in all trees - search for old name

            For zz = 17 To 24


                ' "#" marks an empty tree slot and is skipped.
                If Not Mtree(zz).Trim = "#" Then
                    If Not zz = 9 Then
                        Cowname = Mtree(zz)
                        out = "no"

                        t = 1
                        ' getcowdir sets out to "here" when the cow is found and "none" when not,
                        ' so each herd is tried in turn until found or t passes herds.
                        While Not (out = "here")

                            If t = 1 Then
                                Custdir = My.Settings.UserDir + "\" + My.Settings.Herdone
                            End If
                            If t = 2 Then
                                Custdir = My.Settings.UserDir + "\Herdbook\" + My.Settings.Herdtwo
                            End If
                            If t = 3 Then
                                Custdir = My.Settings.UserDir + "\Herdbook\" + My.Settings.Herdthree
                            End If
                            If t = 4 Then
                                Custdir = My.Settings.UserDir + "\Herdbook\" + My.Settings.Herdfour

                            End If
                            Call getcowdir()

                            If out = "none" Then
                                t = t + 1
                                If t > herds Then Exit While

                            End If
                        End While
                        If out = "here" Then
                            gettree()


                            'get the cow record and change cow(17) than put the cow record'
                            '*********************************************************************assumes that the cows parents is always at [17][1) for tree put by changename in trees
                            getcowrecord()
                            ' The new name goes into both the record field and tree(1) of the
                            ' relative, and both are written back.
                            cow(17) = NewCName
                            tree(1) = NewCName
                            puttree()
                            putcowrecord()

                        End If
                    End If
                End If
            Next

            ' change name in calves on this tree
            If Not tempdam = "#" Then
                ' The dam is located the same way so her tree and calf list can be updated.
                out = "no"
                Cowname = tempdam

                t = 1
                While Not (out = "here")

                    If t = 1 Then
                        Custdir = My.Settings.UserDir + "\" + My.Settings.Herdone
                    End If
                    If t = 2 Then
                        Custdir = My.Settings.UserDir + "\Herdbook\" + My.Settings.Herdtwo
                    End If
                    If t = 3 Then
                        Custdir = My.Settings.UserDir + "\Herdbook\" + My.Settings.Herdthree
                    End If
                    If t = 4 Then
                        Custdir = My.Settings.UserDir + "\Herdbook\" + My.Settings.Herdfour

                    End If
                    Call getcowdir()


                    If out = "none" Then
                        t = t + 1
                        If t > herds Then Exit While

                    End If
                End While
                If out = "here" Then
                    gettree()

                    getcalfrecord()

                    ' Only the first tree slot from 17 to 24 that holds the old name is changed,
                    ' and calf rows are checked only when such a slot exists.
                    For o = 17 To 24

                        If tree(o) = OldName Then
                            tree(o) = NewCName
                            Call puttree()
                            For x = 0 To 13
                                ' All 14 calf rows are checked; for example if calf(3, 2) holds
                                ' the old name it becomes the new name and the calf record is
                                ' written at once.
                                If calf(x, 2) = OldName Then
                                    calf(x, 2) = NewCName
                                    Call putcalfrecord()
                                End If
                            Next
                            Exit For
                        End If
                    Next
                End If
            End If

            addcow = "no"

            treesearch = "on"

            ' Tree entries 10 to 16 are handled like 17 to 24, but only the found cow's tree slots
            ' 10 to 16 are searched, and only the first match is replaced.
            For zz = 10 To 16

                If Not Mtree(zz).Trim = "#" Then
                    If Not zz = 7 Then
                        Cowname = Mtree(zz)
                        out = "no"

                        t = 1
                        While Not (out = "here")

                            If t = 1 Then
                                Custdir = My.Settings.UserDir + "\" + My.Settings.Herdone
                            End If
                            If t = 2 Then
                                Custdir = My.Settings.UserDir + "\Herdbook\" + My.Settings.Herdtwo
                            End If
                            If t = 3 Then
                                Custdir = My.Settings.UserDir + "\Herdbook\" + My.Settings.Herdthree
                            End If
                            If t = 4 Then
                                Custdir = My.Settings.UserDir + "\Herdbook\" + My.Settings.Herdfour

                            End If
                            Call getcowdir()

                            If out = "none" Then
                                t = t + 1
                                If t > herds Then Exit While

                            End If
                        End While
                        If out = "here" Then
                            gettree()

                            'find the name and change it - if found 
                            For o = 10 To 16
                                If tree(o) = OldName Then
                                    tree(o) = NewCName

                                    Call puttree()
                                    Exit For
                                End If
                            Next
                        End If
                    End If
                End If
            Next

            treesearch = "off"


            ' Custdir returns to the cow's own herd folder so the photo path points there.
            Custdir = damdir
            Dim calfphotonew As String = ""

            Dim Cowphotochk As Integer = 0
            ' Photo handling happens only when a JPG named after the old name exists in CowPhotos.
            If My.Computer.FileSystem.FileExists(Custdir + "\CowPhotos\" + OldName + ".JPG") Then
                Try

                    ' If that photo is the one on screen, the image is released and collected
                    ' before the file is deleted or renamed.
                    If photo = OldName + ".JPG" Then
                        Cowphotobx.Image.Dispose()
                        GC.Collect()
                        Cowphotobx.Image = My.Resources.defaltphoto
                    End If

                    ' 6 is Yes (delete) and 7 is No (keep and rename); the answer is kept in
                    ' Cowphotochk for after the cow is reloaded.
                    tempnum = MessageBox.Show("Do you want to Delete the Photo for this Cow?", "Remove Photo from Records", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Cowphotochk = tempnum
                    If tempnum = 6 Then ' yes

                        My.Computer.FileSystem.DeleteFile(Custdir + "\CowPhotos\" + OldName + ".JPG")
                        MessageBox.Show("Photo Deleted")
                    End If
                    If tempnum = 7 Then ' no
                        ' RenameFile takes only the new file name, so the photo stays in
                        ' CowPhotos.
                        My.Computer.FileSystem.RenameFile(Custdir + "\CowPhotos\" + OldName + ".JPG", NewCName + ".JPG")
                        calfphotonew = NewCName + ".JPG"
                    End If


                Catch ex As Exception
                    MessageBox.Show("Sorry Unable to rename or delete Photo--photo will show up for next cow to receive oldtag-Delete then" + ex.Message)

                End Try
            End If
            'reset current cow to new name !! - not zz - that is out of bounds now
            Cowname = NewCName
            ' The cow is reloaded under its new name before the photo field is updated.
            Call getcow()
            If Cowphotochk = 6 Then '  yes Delete
                ' After a deletion the photo field is set to "photo" and the directory entry
                ' rewritten.
                photo = "photo"
                putcowdir()
            End If
            ' reset photo name to new name if saved
            If Cowphotochk = 7 And Not calfphotonew = "" Then
                ' calfphotonew stays empty if the rename threw, so the photo field is updated only
                ' after a successful rename.
                photo = calfphotonew
                putcowdir()
                ' now show photo
                getphoto()
            End If
            refcwlst = True
            playclick()


        Catch ex As Exception
            ' FileClose with no arguments closes every file opened with FileOpen, so a failure
            ' mid-write leaves no open handle.
            FileClose()

            MessageBox.Show("An Error has occured Changing the Cows Name in one or more files--check trees and Photo etc. and Please inform Dale of what was not changed." + ex.Message)
            ' temp is set to "error" so code reading it afterwards can see the rename failed.
            temp = "error"
            Exit Sub

        End Try

    End Sub


    Private Sub changenameinpastures()
        ' go to the past list dir and change any record with the old name to the new name
        'then update the pastures list and put a new copy with same name
        Dim ss As String
        ' This array is replaced by the result of Split for each file.
        Dim allnames(500) As String
        Dim PslList As String
        ss = ""
        PslList = ""
        ' get the list of pastures
        Dim flst As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        Dim acowpast As String
        Dim p As Integer = 0
        Dim changeit As Boolean
        Try

            '  "*.hbp"
            flst = My.Computer.FileSystem.GetFiles(Custdir + "\Pastures\", FileIO.SearchOption.SearchTopLevelOnly, "*.hbp")
            ' Only .hbp files at the top level of the Pastures folder are read.
            If flst.Count > 0 Then
                For zz = 0 To flst.Count - 1
                    ' PslList restarts empty for each file; the first concatenation adds a leading
                    ' comma, so allnames(0) is always empty and real fields start at index 1.
                    PslList = Nothing
                    acowpast = flst.Item(zz)

                    filenum = FreeFile()
                    'open each psl file each one is a record
                    FileOpen(filenum, acowpast, OpenMode.Input)


                    changeit = False
                    While Not EOF(filenum) ' open file on eof close file
                        ' Input reads one comma or line delimited field at a time.
                        Input(filenum, ss)
                        'moves the input down the rows to last record line
                        PslList = PslList + "," + ss.Trim
                    End While
                    FileClose()

                    allnames = Split(PslList, ",")
                    ' The search starts at index 10, so fields 1 to 9 are never compared, and only
                    ' the first match in each file is replaced.
                    For p = 10 To allnames.Length - 1
                        If OldName = allnames(p) Then
                            allnames(p) = NewCName
                            changeit = True
                            Exit For
                        End If
                    Next

                    If changeit = True Then
                        ' Only a changed file is deleted and rewritten.
                        My.Computer.FileSystem.DeleteFile(acowpast)

                        filenum = FreeFile()

                        FileOpen(filenum, acowpast, OpenMode.Output)

                        ' Writing starts at index 1 to skip the empty leading field; Write emits
                        ' quoted, comma separated values that Input can read back.
                        For p = 1 To allnames.Length - 1
                            Write(filenum, allnames(p).Trim)

                        Next

                        FileClose()

                    End If

                Next
            End If


        Catch ex As Exception
            FileClose()
            ' The FileClose call above ensures a file opened before the error is closed.
            MessageBox.Show("unable to change name in pasture files")
        End Try
    End Sub
End Class
