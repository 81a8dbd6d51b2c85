Imports System.Drawing.Image
Imports System.Security.Cryptography
Imports System.IO
Imports System.Drawing.Imaging
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Reflection.Emit
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the user's images and UI file into a copy of the first resource file, then patches
    ''' hex entries from ListView1 into a copy of the second file. It stores the four key options in
    ''' the registry, packs both copies and restarts through the launcher. Every stage swallows its
    ''' own errors, so one failing stage never stops the later ones.
    ''' </summary>
    Private Sub CuteButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CuteButton7.Click
        ' The form stays disabled for the whole run because Application.DoEvents below pumps
        ' messages, and a second click would otherwise start the handler again mid-run.
        Me.Enabled = False
        ' GetProcessesByName matches on the process name without ".exe". It gives an empty array
        ' when no such process runs; the loop is then skipped and the handler goes straight to the
        ' file work.
        Dim procs As Process() = Process.GetProcessesByName("Fallout4")
        ' Processes are ended one at a time, each with exit code 1 through its handle. The next
        ' process is not terminated until the current one reports HasExited.
        For Each proc As Process In procs
            ' The loop waits until each process has actually exited before any file below is
            ' copied or rewritten. DoEvents keeps the UI painting while it waits.
            TerminateProcess(proc.Handle, 1)
            ' HasExited is polled with no timeout. The handler stays in this loop, with the form
            ' disabled, for as long as the process has not exited.
            While proc.HasExited = False
                Application.DoEvents()
            End While
        Next

        ' Form7 is used through its default instance as the progress window. It is shown and
        ' brought in front of this form before the first step is counted.
        Form7.Show()
        Form7.BringToFront()
        ' The bar is made visible here and hidden again only after the last stage, just before the
        ' form is enabled.
        Form7.ProgressBar1.Visible = True
        ' Value is reset before anything is counted, so a bar left at a high value by an earlier
        ' click starts from 0 on each run.
        Form7.ProgressBar1.Value = 0
        ' Every step that succeeds adds at most 49 here (1 at the start, 15 images × 3 sizes, the
        ' UI file, the first pack and the backup step). Keep the total at or below 51 when adding
        ' steps. Going past Maximum at the increment near the end would throw and skip the later
        ' launcher starts.
        Form7.ProgressBar1.Maximum = 51
        ' The handler runs on the UI thread. Each DoEvents after a change to the bar lets Form7
        ' repaint, because nothing else would redraw until the handler returns.
        Application.DoEvents()
        ' The first of the 49 possible steps. It is counted before any file work, so the bar moves
        ' even when the first stage fails at once.
        Form7.ProgressBar1.Value += 1
        Application.DoEvents()
        ' Guards the whole first stage, from the backup copy to ReplaceFile. Steps already counted
        ' inside it stay on the bar when it fails part way.
        Try
            ' The copy's name is TempFolder, a fixed prefix and the time of day with commas and
            ' periods removed from TimeOfDay's text. File.Copy below is called without overwrite,
            ' so it throws if a file of that name already exists.
            Dim WCPuploadfilenam As String = TempFolder + "\CharmBar_" + "GALDAVO_Upload_" + Now.TimeOfDay.ToString.Replace(",", String.Empty).Replace(".", String.Empty) + ".zip"
            ' The backup is made only once, so .backup keeps the file as it was before the first
            ' customisation. It is never overwritten by later runs.
            If Not File.Exists(CBconfig2 + ".backup") = True Then
                ' Reached only when the .backup file is missing, so this copy without the
                ' overwrite flag never meets an existing target.
                File.Copy(CBconfig2, CBconfig2 + ".backup")
            End If
            ' All edits go into this timestamped copy. CBconfig2 itself is touched only by
            ' FileHelper.ReplaceFile at the end of this block.
            File.Copy(CBconfig2, WCPuploadfilenam)
            ' The folder uses the same pattern without ".zip" but reads Now a second time, so its
            ' stamp is taken on its own. It only holds the temporary PNGs, and nothing below needs
            ' the two stamps to match.
            Dim WCPuploadfilefolder As String = TempFolder + "\CharmBar_" + "GALDAVO_Upload_" + Now.TimeOfDay.ToString.Replace(",", String.Empty).Replace(".", String.Empty) + ""
            ' CreateDirectory does nothing when the folder already exists, so a repeated stamp
            ' does not throw here.
            Directory.CreateDirectory(WCPuploadfilefolder)

            ' Resource type "bsaLOC" with language 1033 (en-US). The three sizes of this image go
            ' to CBiconID, CBiconID - 1 and CBiconID - 2, for 86, 67 and 48 pixels.
            Dim uploadEntry As New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(CUInt(CBiconID)), 1033)


            ' When the file at CBiconlocation is missing, none of its three entries is written and
            ' its three progress steps are never counted. The same holds for every image group
            ' below, so a user with few images ends far below 49.
            If File.Exists(CBiconlocation) = True Then
                ' Each size has its own Try, so a failure loses only that size and its progress
                ' step. SaveTo adds each entry to the same copy in turn.
                Try
                    ' The resized image is saved as PNG and read back because SetData takes the
                    ' encoded bytes. The temporary file is overwritten by the next image of the
                    ' same size, so it must be read right after it is saved.
                    ResizeImage(FromFile(CBiconlocation), 86, 86, False).Save(WCPuploadfilefolder + "\86x86.png", System.Drawing.Imaging.ImageFormat.Png)
                    ' SetData is given the PNG bytes just written to disk, so the entry stores an
                    ' encoded PNG, not a raw bitmap.
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\86x86.png"))
                    ' The name is set again to the ID already passed to the constructor. Changing
                    ' an ID means changing it in both places.
                    uploadEntry.SetName(New ResourceName(CUInt(CBiconID)))
                    ' Each SaveTo writes one entry into the copy at WCPuploadfilenam. After all
                    ' groups the copy holds every size that got this far. A size that throws
                    ' before SaveTo leaves that ID as the copy already had it.
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    ' Counted only after SaveTo returns, so the bar counts entries written, not
                    ' entries attempted.
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    ' A new ResourceEntry is made for each later size; only the first size used
                    ' the one built before the If. With a CBiconID of 7000, for example, this
                    ' entry is 6999 and the next 6998.
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(CUInt(CBiconID - 1)), 1033)
                    ' FromFile reads the source image from disk again for each of the three sizes
                    ' rather than sharing one loaded image.
                    ResizeImage(FromFile(CBiconlocation), 67, 67, False).Save(WCPuploadfilefolder + "\67x67.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\67x67.png"))
                    uploadEntry.SetName(New ResourceName(CUInt(CBiconID - 1)))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(CUInt(CBiconID - 2)), 1033)
                    ResizeImage(FromFile(CBiconlocation), 48, 48, False).Save(WCPuploadfilefolder + "\48x48.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\48x48.png"))
                    uploadEntry.SetName(New ResourceName(CUInt(CBiconID - 2)))
                    ' After this line the CBiconlocation group has added anywhere from 0 to 3
                    ' steps, one for each size that reached its increment.
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
            End If
            Application.DoEvents()
            ' The group for CharmBarFile. Its 86, 67 and 48 pixel entries go to fixed IDs, not to
            ' IDs derived from a variable.
            If File.Exists(CharmBarFile) = True Then
                Try
                    ' The fixed IDs for each image's three sizes are 5 apart: 7304 for 86, 7299
                    ' for 67 and 7294 for 48. Every fixed-ID group below follows the same step.
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7304), 1033)
                    ResizeImage(FromFile(CharmBarFile), 86, 86, False).Save(WCPuploadfilefolder + "\86x86.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\86x86.png"))
                    uploadEntry.SetName(New ResourceName(7304))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7299), 1033)
                    ResizeImage(FromFile(CharmBarFile), 67, 67, False).Save(WCPuploadfilefolder + "\67x67.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\67x67.png"))
                    uploadEntry.SetName(New ResourceName(7299))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7294), 1033)
                    ResizeImage(FromFile(CharmBarFile), 48, 48, False).Save(WCPuploadfilefolder + "\48x48.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\48x48.png"))
                    uploadEntry.SetName(New ResourceName(7294))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
            End If

            ' The group for CBbuttonhovericon2. Its three IDs come from CBbuttonhovericon2ID,
            ' minus 0, 1 and 2.
            If File.Exists(CBbuttonhovericon2) = True Then
                Try
                    ' Like the first image, this one uses its base ID minus 1 and minus 2 rather
                    ' than fixed IDs.
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(CUInt(CBbuttonhovericon2ID)), 1033)
                    ' The sizes in this group are 443, 344 and 246 pixels. The temporary files
                    ' keep the 86x86, 67x67 and 48x48 names used by the other groups, so only the
                    ' saved bytes carry the real size.
                    ResizeImage(FromFile(CBbuttonhovericon2), 443, 443, False).Save(WCPuploadfilefolder + "\86x86.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\86x86.png"))
                    uploadEntry.SetName(New ResourceName(CUInt(CBbuttonhovericon2ID)))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(CUInt(CBbuttonhovericon2ID - 1)), 1033)
                    ResizeImage(FromFile(CBbuttonhovericon2), 344, 344, False).Save(WCPuploadfilefolder + "\67x67.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\67x67.png"))
                    uploadEntry.SetName(New ResourceName(CUInt(CBbuttonhovericon2ID - 1)))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(CUInt(CBbuttonhovericon2ID - 2)), 1033)
                    ResizeImage(FromFile(CBbuttonhovericon2), 246, 246, False).Save(WCPuploadfilefolder + "\48x48.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\48x48.png"))
                    uploadEntry.SetName(New ResourceName(CUInt(CBbuttonhovericon2ID - 2)))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
            End If

            ' Five groups together fill every ID from 7290 to 7304, one ID for each size, with
            ' none shared: CharmBarFile, CBeditbarnormal, CBeditbarpurple, CBprofilebaritemgreen
            ' and CBprofilebaritemred. CBeditbarnormal takes 7301, 7296 and 7291.
            If File.Exists(CBeditbarnormal) = True Then
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7301), 1033)
                    ResizeImage(FromFile(CBeditbarnormal), 86, 86, False).Save(WCPuploadfilefolder + "\86x86.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\86x86.png"))
                    uploadEntry.SetName(New ResourceName(7301))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7296), 1033)
                    ResizeImage(FromFile(CBeditbarnormal), 67, 67, False).Save(WCPuploadfilefolder + "\67x67.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\67x67.png"))
                    uploadEntry.SetName(New ResourceName(7296))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7291), 1033)
                    ResizeImage(FromFile(CBeditbarnormal), 48, 48, False).Save(WCPuploadfilefolder + "\48x48.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\48x48.png"))
                    uploadEntry.SetName(New ResourceName(7291))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
            End If

            ' CBeditbargreen takes 7231, 7226 and 7221. With CBeditbarred, CBprofilebaritemorange
            ' and CBprofilehovergreen it fills the range 7220 to 7233, leaving 7224 and 7229
            ' unused.
            If File.Exists(CBeditbargreen) = True Then
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7231), 1033)
                    ResizeImage(FromFile(CBeditbargreen), 86, 86, False).Save(WCPuploadfilefolder + "\86x86.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\86x86.png"))
                    uploadEntry.SetName(New ResourceName(7231))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7226), 1033)
                    ResizeImage(FromFile(CBeditbargreen), 67, 67, False).Save(WCPuploadfilefolder + "\67x67.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\67x67.png"))
                    uploadEntry.SetName(New ResourceName(7226))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7221), 1033)
                    ResizeImage(FromFile(CBeditbargreen), 48, 48, False).Save(WCPuploadfilefolder + "\48x48.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\48x48.png"))
                    uploadEntry.SetName(New ResourceName(7221))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
            End If

            ' CBeditbarorange takes 7271, 7266 and 7261. With CBprofilebaritemnormal,
            ' CBprofilebaritempurple and CBprofilehoverorange it fills the range 7260 to 7273,
            ' leaving 7264 and 7269 unused.
            If File.Exists(CBeditbarorange) = True Then
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7271), 1033)
                    ResizeImage(FromFile(CBeditbarorange), 86, 86, False).Save(WCPuploadfilefolder + "\86x86.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\86x86.png"))
                    uploadEntry.SetName(New ResourceName(7271))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7266), 1033)
                    ResizeImage(FromFile(CBeditbarorange), 67, 67, False).Save(WCPuploadfilefolder + "\67x67.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\67x67.png"))
                    uploadEntry.SetName(New ResourceName(7266))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7261), 1033)
                    ResizeImage(FromFile(CBeditbarorange), 48, 48, False).Save(WCPuploadfilefolder + "\48x48.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\48x48.png"))
                    uploadEntry.SetName(New ResourceName(7261))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
            End If

            ' CBeditbarpurple takes 7303, 7298 and 7293, one of the five groups in the 7290 to
            ' 7304 range.
            If File.Exists(CBeditbarpurple) = True Then
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7303), 1033)
                    ResizeImage(FromFile(CBeditbarpurple), 86, 86, False).Save(WCPuploadfilefolder + "\86x86.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\86x86.png"))
                    uploadEntry.SetName(New ResourceName(7303))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7298), 1033)
                    ResizeImage(FromFile(CBeditbarpurple), 67, 67, False).Save(WCPuploadfilefolder + "\67x67.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\67x67.png"))
                    uploadEntry.SetName(New ResourceName(7298))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7293), 1033)
                    ResizeImage(FromFile(CBeditbarpurple), 48, 48, False).Save(WCPuploadfilefolder + "\48x48.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\48x48.png"))
                    uploadEntry.SetName(New ResourceName(7293))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
            End If

            ' CBeditbarred takes 7233, 7228 and 7223, the highest IDs of the 7220 to 7233 range.
            If File.Exists(CBeditbarred) = True Then
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7233), 1033)
                    ResizeImage(FromFile(CBeditbarred), 86, 86, False).Save(WCPuploadfilefolder + "\86x86.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\86x86.png"))
                    uploadEntry.SetName(New ResourceName(7233))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7228), 1033)
                    ResizeImage(FromFile(CBeditbarred), 67, 67, False).Save(WCPuploadfilefolder + "\67x67.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\67x67.png"))
                    uploadEntry.SetName(New ResourceName(7228))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7223), 1033)
                    ResizeImage(FromFile(CBeditbarred), 48, 48, False).Save(WCPuploadfilefolder + "\48x48.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\48x48.png"))
                    uploadEntry.SetName(New ResourceName(7223))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
            End If

            ' CBprofilebaritemnormal takes 7273, 7268 and 7263, the highest IDs of the 7260 to
            ' 7273 range.
            If File.Exists(CBprofilebaritemnormal) = True Then
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7273), 1033)
                    ResizeImage(FromFile(CBprofilebaritemnormal), 86, 86, False).Save(WCPuploadfilefolder + "\86x86.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\86x86.png"))
                    uploadEntry.SetName(New ResourceName(7273))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7268), 1033)
                    ResizeImage(FromFile(CBprofilebaritemnormal), 67, 67, False).Save(WCPuploadfilefolder + "\67x67.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\67x67.png"))
                    uploadEntry.SetName(New ResourceName(7268))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7263), 1033)
                    ResizeImage(FromFile(CBprofilebaritemnormal), 48, 48, False).Save(WCPuploadfilefolder + "\48x48.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\48x48.png"))
                    uploadEntry.SetName(New ResourceName(7263))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
            End If

            ' CBprofilebaritemgreen takes 7300, 7295 and 7290. Its 48 pixel entry is the lowest ID
            ' of the 7290 to 7304 range.
            If File.Exists(CBprofilebaritemgreen) = True Then
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7300), 1033)
                    ResizeImage(FromFile(CBprofilebaritemgreen), 86, 86, False).Save(WCPuploadfilefolder + "\86x86.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\86x86.png"))
                    uploadEntry.SetName(New ResourceName(7300))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7295), 1033)
                    ResizeImage(FromFile(CBprofilebaritemgreen), 67, 67, False).Save(WCPuploadfilefolder + "\67x67.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\67x67.png"))
                    uploadEntry.SetName(New ResourceName(7295))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7290), 1033)
                    ResizeImage(FromFile(CBprofilebaritemgreen), 48, 48, False).Save(WCPuploadfilefolder + "\48x48.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\48x48.png"))
                    uploadEntry.SetName(New ResourceName(7290))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
            End If

            ' CBprofilebaritemorange takes 7230, 7225 and 7220. Its 48 pixel entry is the lowest
            ' ID of the 7220 to 7233 range.
            If File.Exists(CBprofilebaritemorange) = True Then
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7230), 1033)
                    ResizeImage(FromFile(CBprofilebaritemorange), 86, 86, False).Save(WCPuploadfilefolder + "\86x86.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\86x86.png"))
                    uploadEntry.SetName(New ResourceName(7230))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7225), 1033)
                    ResizeImage(FromFile(CBprofilebaritemorange), 67, 67, False).Save(WCPuploadfilefolder + "\67x67.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\67x67.png"))
                    uploadEntry.SetName(New ResourceName(7225))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7220), 1033)
                    ResizeImage(FromFile(CBprofilebaritemorange), 48, 48, False).Save(WCPuploadfilefolder + "\48x48.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\48x48.png"))
                    uploadEntry.SetName(New ResourceName(7220))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
            End If

            ' CBprofilebaritempurple takes 7270, 7265 and 7260. Its 48 pixel entry is the lowest
            ' ID of the 7260 to 7273 range.
            If File.Exists(CBprofilebaritempurple) = True Then
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7270), 1033)
                    ResizeImage(FromFile(CBprofilebaritempurple), 86, 86, False).Save(WCPuploadfilefolder + "\86x86.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\86x86.png"))
                    uploadEntry.SetName(New ResourceName(7270))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7265), 1033)
                    ResizeImage(FromFile(CBprofilebaritempurple), 67, 67, False).Save(WCPuploadfilefolder + "\67x67.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\67x67.png"))
                    uploadEntry.SetName(New ResourceName(7265))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7260), 1033)
                    ResizeImage(FromFile(CBprofilebaritempurple), 48, 48, False).Save(WCPuploadfilefolder + "\48x48.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\48x48.png"))
                    uploadEntry.SetName(New ResourceName(7260))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
            End If

            ' CBprofilebaritemred takes 7302, 7297 and 7292 in the 7290 to 7304 range.
            If File.Exists(CBprofilebaritemred) = True Then
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7302), 1033)
                    ResizeImage(FromFile(CBprofilebaritemred), 86, 86, False).Save(WCPuploadfilefolder + "\86x86.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\86x86.png"))
                    uploadEntry.SetName(New ResourceName(7302))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7297), 1033)
                    ResizeImage(FromFile(CBprofilebaritemred), 67, 67, False).Save(WCPuploadfilefolder + "\67x67.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\67x67.png"))
                    uploadEntry.SetName(New ResourceName(7297))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7292), 1033)
                    ResizeImage(FromFile(CBprofilebaritemred), 48, 48, False).Save(WCPuploadfilefolder + "\48x48.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\48x48.png"))
                    uploadEntry.SetName(New ResourceName(7292))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
            End If

            ' CBprofilehovergreen takes 7232, 7227 and 7222. No fixed ID appears twice in the
            ' handler, so the order of these groups never decides which image ends up under an ID.
            If File.Exists(CBprofilehovergreen) = True Then
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7232), 1033)
                    ResizeImage(FromFile(CBprofilehovergreen), 86, 86, False).Save(WCPuploadfilefolder + "\86x86.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\86x86.png"))
                    uploadEntry.SetName(New ResourceName(7232))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7227), 1033)
                    ResizeImage(FromFile(CBprofilehovergreen), 67, 67, False).Save(WCPuploadfilefolder + "\67x67.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\67x67.png"))
                    uploadEntry.SetName(New ResourceName(7227))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7222), 1033)
                    ResizeImage(FromFile(CBprofilehovergreen), 48, 48, False).Save(WCPuploadfilefolder + "\48x48.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\48x48.png"))
                    uploadEntry.SetName(New ResourceName(7222))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
            End If

            ' CBprofilehoverorange takes 7272, 7267 and 7262. It is the last image group, and with
            ' it the 15 groups give at most 45 steps.
            If File.Exists(CBprofilehoverorange) = True Then
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7272), 1033)
                    ResizeImage(FromFile(CBprofilehoverorange), 86, 86, False).Save(WCPuploadfilefolder + "\86x86.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\86x86.png"))
                    uploadEntry.SetName(New ResourceName(7272))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7267), 1033)
                    ResizeImage(FromFile(CBprofilehoverorange), 67, 67, False).Save(WCPuploadfilefolder + "\67x67.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\67x67.png"))
                    uploadEntry.SetName(New ResourceName(7267))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
                Try
                    uploadEntry = New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(7262), 1033)
                    ResizeImage(FromFile(CBprofilehoverorange), 48, 48, False).Save(WCPuploadfilefolder + "\48x48.png", System.Drawing.Imaging.ImageFormat.Png)
                    uploadEntry.SetData(File.ReadAllBytes(WCPuploadfilefolder + "\48x48.png"))
                    uploadEntry.SetName(New ResourceName(7262))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
            End If

            ' The UI file adds at most one step. When it is missing, the copy keeps whatever entry
            ' 7001 it already had.
            If File.Exists(UIfile) = True Then
                Try
                    ' The UI file goes under type "bsaEN" as raw bytes, without resizing.
                    uploadEntry = New ResourceEntry(New ResourceName("bsaEN"), New ResourceName(7001), 1033)
                    ' The bytes are taken as they are, so whatever UIfile holds is stored under
                    ' 7001 with no format check here.
                    uploadEntry.SetData(File.ReadAllBytes(UIfile))
                    uploadEntry.SetName(New ResourceName(7001))
                    uploadEntry.SaveTo(WCPuploadfilenam)
                    Form7.ProgressBar1.Value += 1
                    Application.DoEvents()
                Catch
                End Try
            End If

            ' One more repaint before CheckBSA, which may take a while on the finished copy.
            Application.DoEvents()
            ' Runs after every resource write, so the check sees the finished copy.
            PackBSA.CheckBSA(WCPuploadfilenam)

            ' Reached only if nothing above threw outside the inner Try blocks. A failure at
            ' File.Copy, for example, skips straight to the Catch, and nothing is packed.
            FileHelper.ReplaceFile(CBconfig2, WCPuploadfilenam, TempFolder, "")
            ' Counted after ReplaceFile returns, so this step marks CBconfig2 as actually
            ' replaced.
            Form7.ProgressBar1.Value += 1
            Application.DoEvents()

        Catch
        End Try

        ' The second stage runs even when the first one failed, since the first Catch ends without
        ' leaving the handler.
        Try
            ' Uses its own "CharmBar_Temp_" prefix, so its name is kept apart from the first
            ' stage's upload copy.
            Dim temp As String = TempFolder + "\CharmBar_Temp_" + Now.TimeOfDay.ToString.Replace(",", String.Empty).Replace(".", String.Empty) + ".zip"
            ' The once-only backup rule applies to the second file too.
            If Not File.Exists(CBconfig3 + ".backup") = True Then
                File.Copy(CBconfig3, CBconfig3 + ".backup")
            End If
            ' All patching goes into temp. CBconfig3 changes only at ReplaceFile below, and only
            ' if nothing before it throws.
            File.Copy(CBconfig3, temp)
            ' Built from sixteen registry entries. It serves both as the byte pattern searched for
            ' in temp and as the base that ListView1's edits are laid onto.
            Dim tableHex As String = ""
            ' Reads 16 entries (190 to 205). When every value normalises to 8 hex characters,
            ' tableHex is 16 × 8 = 128 characters, or 64 bytes. Values that give other lengths
            ' shorten the string and shift every later entry's offset.
            For i = 190 To 205 Step 1
                ' Each pass reads the unnamed default value of the HKLM key. If it is missing,
                ' GetValue returns 0, which is not a Byte array, so BCdbAPIhexcheck throws and the
                ' stage ends. Entry i covers bytes i × 4 to i × 4 + 3, so entry 190 reads bytes
                ' 760 to 763, and entry 205 needs a table of at least 824 bytes. A shorter table
                ' leaves fewer than 4 bytes and ToInt32 throws.
                Dim entryHex As String = Convert.ToString(BCdbAPIhexcheck(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\WOW6432Node\Bethesda Softworks\Fallout4", "", 0), i, True), 16)
                ' A negative Int32 also gives 8 digits, because base-16 Convert.ToString prints
                ' the two's-complement bits; -1 gives "ffffffff".
                If entryHex.Length = 8 Then
                    ' Convert.ToString(value, 16) gives lower-case hex without leading zeros. An
                    ' 8-digit value is reversed byte by byte, so 0x1A2B3C4D becomes "4d3c2b1a".
                    entryHex = entryHex.Substring(6, 2) + entryHex.Substring(4, 2) + entryHex.Substring(2, 2) + entryHex.Substring(0, 2)
                ElseIf entryHex.Length = 6 Then
                    ' A 6-digit value is reversed the same way and padded with a fourth byte "FF",
                    ' so 0x1A2B3C becomes "3c2b1aFF".
                    entryHex = entryHex.Substring(4, 2) + entryHex.Substring(2, 2) + entryHex.Substring(0, 2) + "FF"
                ElseIf entryHex.Length = 4 Then
                    ' Shorter values are not kept. They are replaced by "F" runs of the same
                    ' length, or dropped entirely for other lengths.
                    entryHex = "FFFF"
                ElseIf entryHex.Length = 3 Then
                    ' "FFF" here, or the single "F" below, gives tableHex an odd length on its
                    ' own. The characters after it then no longer line up with byte boundaries
                    ' when backuphexformated pairs them.
                    entryHex = "FFF"
                ElseIf entryHex.Length = 1 Then
                    entryHex = "F"
                Else : entryHex = "" : End If
                ' tableHex stays lower-case apart from the padding "F" characters.
                ' backuphexformated upper-cases the whole string before ToBytes parses it, so the
                ' mixed case does not matter.
                tableHex = tableHex + entryHex
            Next
            ' Opens temp for the hex reader and writer that follow. FClose below closes it again
            ' before temp is packed.
            BCAPIDatabase.BFile(temp)
            ' The second argument is the index of the last byte. For a full 128-character string
            ' it is 128 / 2 - 1 = 63. The / operator is floating division, so an odd length would
            ' give a fraction.
            Dim oldhex As String = BCAPIDatabase.HEXReader(BCAPIDatabase.backuphexformated(tableHex), tableHex.Length / 2 - 1)
            ' editedhex starts as an exact copy. With an empty ListView1 it equals tableHex, and
            ' the writer below puts the same bytes back at the first match.
            Dim editedhex = tableHex
            ' Items are applied in list order. When each item's text is 8 characters, two items
            ' with the same index leave only the later one's text in that slot.
            For Each item As ListViewItem In ListView1.Items
                ' SubItems(5) holds an entry index from 190 to 205, and each entry takes 8 hex
                ' characters, so the offset is (index - 190) * 8. For example, index 193 replaces
                ' characters 24 to 31 with SubItems(3) followed by SubItems(4). An index outside
                ' 190 to 205, or a shorter tableHex, makes Substring throw, which ends the whole
                ' second-file block.
                editedhex = editedhex.Substring(0, (CInt(item.SubItems(5).Text) - 190) * 8) + item.SubItems(3).Text + item.SubItems(4).Text + editedhex.Substring((CInt(item.SubItems(5).Text) - 190) * 8 + 8, tableHex.Length - ((CInt(item.SubItems(5).Text) - 190) * 8 + 8))
            Next
            ' The tail length is taken from tableHex, so the result keeps the original length only
            ' when SubItems(3) and SubItems(4) together hold exactly 8 characters. Any other
            ' length skips the write entirely.
            If tableHex.Length = editedhex.Length Then
                ' HEXWriter looks for tableHex's bytes in temp and, since all is False, writes
                ' editedhex's bytes over the first match only. When HEXReader found no match,
                ' oldhex is empty and nothing is written. For a 128-character string both sides
                ' parse to 64 bytes, and lastIndex 63 takes all of them.
                BCAPIDatabase.HEXWriter(oldhex, BCAPIDatabase.backuphexformated(tableHex), BCAPIDatabase.backuphexformated(editedhex), editedhex.Length / 2 - 1, False)
            End If
            ' Both strings are cleared only on success. On an exception they go out of scope with
            ' the handler anyway.
            tableHex = Nothing
            editedhex = Nothing
            ' Closed before CheckBSA and FileHelper.ReplaceFile, which both work on temp.
            BCAPIDatabase.FClose()
            ' CheckBSA runs on temp only after FClose has released the stream, the same order the
            ' first stage keeps for its copy.
            PackBSA.CheckBSA(temp)
            ' The empty suffix means the old CBconfig3 is copied into TempFolder under its own
            ' file name, overwriting any earlier copy there. Temp is then copied over CBconfig3
            ' and deleted.
            FileHelper.ReplaceFile(CBconfig3, temp, TempFolder, "")
        Catch ex As Exception
            ' FClose uses ?. on the stream, so it does nothing when the failure came before BFile.
            ' Otherwise it closes temp's stream, which a throw in the reader or writer would have
            ' left open.
            BCAPIDatabase.FClose()
        End Try

        ' CreateSubKey opens the key when it exists and creates it otherwise, so running this
        ' again does not fail on an existing key.
        Try
            ' Failure here is ignored. The values below are still attempted, each in the same
            ' single Try, so the first failing SetValue skips the rest.
            My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE\Bethesda Softworks")
        Catch ex As Exception
        End Try
        Try
            ' CheckState is stored as a DWORD: 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Bethesda Softworks\Fallout4", "CharmBar_Inventory_Key", CInt(CheckBox1.CheckState), RegistryValueKind.DWord)
            ' Each option has its own check box: CheckBox2 for RC, CheckBox3 for Editbar and
            ' CheckBox4 for Quits. These are the same four names that CBbackup copies into the
            ' text file.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Bethesda Softworks\Fallout4", "CharmBar_RC_Key", CInt(CheckBox2.CheckState), RegistryValueKind.DWord)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Bethesda Softworks\Fallout4", "CharmBar_Editbar_Key", CInt(CheckBox3.CheckState), RegistryValueKind.DWord)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Bethesda Softworks\Fallout4", "CharmBar_Quits_Key", CInt(CheckBox4.CheckState), RegistryValueKind.DWord)
        Catch ex As Exception
        End Try

        ' The last stage: starting the launcher, saving the options file and checking for a
        ' running game. All of it shares this single Try.
        Try
            ' The launcher starts before CBbackup so the backup runs while it loads.
            Process.Start(EnvPath + "\Fallout4Launcher.exe")
            Application.DoEvents()
            ' CBbackup reads back the four values just written, so the text file records this
            ' run's choices when the registry writes succeeded. A value that is missing is written
            ' as 0.
            CBbackup(TempFolder)
            ' The last of the 49 steps. It lands on 49 of the 51 Maximum only when every earlier
            ' step succeeded.
            Form7.ProgressBar1.Value += 1
            Application.DoEvents()
            ' Gives the launcher 500 ms to bring up a Fallout4 process before checking.
            System.Threading.Thread.Sleep(500)
            ' Starts True and is cleared by the first Fallout4 process found. The loop exits after
            ' one match, since only presence matters.
            Dim gameNotRunning As Boolean = True
            For Each proc As Process In Process.GetProcessesByName("Fallout4")
                gameNotRunning = False
                Exit For
            Next
            ' If no Fallout4 process is found after the wait, the plain launcher is started a second
            ' time.
            If gameNotRunning = True Then
                ' A second plain launch, made only when the 500 ms wait above found no game
                ' process.
                Process.Start(EnvPath + "\Fallout4Launcher.exe")
                ' Another 500 ms wait. The result of this start is never checked, because the next
                ' start below happens regardless.
                System.Threading.Thread.Sleep(500)
            End If
            ' Reset so that the check below reflects only what exists after the "Upload CharmBar"
            ' start.
            gameNotRunning = True
            ' This launch always happens with the "Upload CharmBar" argument, whatever the earlier
            ' checks found.
            Process.Start(EnvPath + "\Fallout4Launcher.exe", "Upload CharmBar")
            ' This check runs straight after the start, with no wait.
            For Each proc As Process In Process.GetProcessesByName("Fallout4")
                ' Any Fallout4 process counts, including one left from the starts above, since the
                ' check does not tell them apart.
                gameNotRunning = False
                Exit For
            Next
            If gameNotRunning = True Then
                ' A final plain launch when no game process was found straight after the argument
                ' launch. Nothing is checked after it.
                Process.Start(EnvPath + "\Fallout4Launcher.exe")
            End If
        Catch ex As Exception
        End Try
        ' Reached even when every stage above failed, because each stage swallowed its errors.
        Form7.Button1.Visible = True
        ' The bar is hidden only now, so it stays visible through all four stages whatever their
        ' outcome.
        Form7.ProgressBar1.Visible = False
        ' This second CBbackup sits outside any Try. It writes the options file again and also
        ' runs when the call inside the last stage was skipped by an earlier throw there.
        CBbackup(TempFolder)
        RefreshState()
        ' Reverses the disable at the top of the handler. Anything that throws outside a Try skips
        ' this, and the form stays disabled.
        Me.Enabled = True
    End Sub
End Class
