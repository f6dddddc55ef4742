' Lays out and drives part of the Start form. One function positions sixteen hidden rounded
' rectangles in eight rows on a canvas placed on the run tab page. Each category combo change
' reloads the matching device list, but only when the value differs from the last successful load,
' which is tracked through paired current and old fields. The save click calls LoadDB, then copies
' each selected device name, cut to 20 characters, into one name box per device.
' LoadDBwithoutClear copies the four selected device IDs and names into shared fields, shows the
' names in labels, and hands the IDs to the per-device loaders.
Option Explicit On
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class Start
    Inherits System.Windows.Forms.Form

    '-----Zeichnet die Objekte auf das Formular TabPage Run
    Public Function DrawShapes()
        Dim i, nDeviceID As Integer
        Dim e As Object

        ' Each row i places a main rectangle at y = 98 + (i - 1) * 65 and its sub rectangle at y =
        ' 125 + (i - 1) * 65, both 889 by 24 at x = 11. For i = 1 that gives 98 and 125, leaving a
        ' 3 pixel gap under the 24 pixel main bar. For i = 8 it gives 553 and 580, so the last sub
        ' bar ends at y = 604. The 65 row pitch leaves 14 pixels between one sub bar and the next
        ' main bar.
        i = 1
        canvasRun.Parent = tpRun
        rectshape1.Parent = canvasRun
        rectshape1.Size = New System.Drawing.Size(889, 24)
        rectshape1.Location = New System.Drawing.Point(11, 98 + (i - 1) * 65)
        rectshape1.CornerRadius = 2
        ' Each bar starts with an opaque back style, a transparent colour and Visible = False, so
        ' nothing is drawn until BackColor and Visible are set to other values.
        rectshape1.BackStyle = BackStyle.Opaque
        rectshape1.BackColor = Color.Transparent
        rectshape1.Visible = False

        rectshapesub1.Parent = canvasRun
        rectshapesub1.Size = New System.Drawing.Size(889, 24)
        rectshapesub1.Location = New System.Drawing.Point(11, 125 + (i - 1) * 65)
        rectshapesub1.CornerRadius = 2
        rectshapesub1.BackStyle = BackStyle.Opaque
        rectshapesub1.BackColor = Color.Transparent
        rectshapesub1.Visible = False

        i = 2
        canvasRun.Parent = tpRun
        rectshape2.Parent = canvasRun
        rectshape2.Size = New System.Drawing.Size(889, 24)
        rectshape2.Location = New System.Drawing.Point(11, 98 + (i - 1) * 65)
        rectshape2.CornerRadius = 2
        rectshape2.BackStyle = BackStyle.Opaque
        rectshape2.BackColor = Color.Transparent
        rectshape2.Visible = False

        rectshapesub2.Parent = canvasRun
        rectshapesub2.Size = New System.Drawing.Size(889, 24)
        rectshapesub2.Location = New System.Drawing.Point(11, 125 + (i - 1) * 65)
        rectshapesub2.CornerRadius = 2
        rectshapesub2.BackStyle = BackStyle.Opaque
        rectshapesub2.BackColor = Color.Transparent
        rectshapesub2.Visible = False

        i = 3
        canvasRun.Parent = tpRun
        rectshape3.Parent = canvasRun
        rectshape3.Size = New System.Drawing.Size(889, 24)
        rectshape3.Location = New System.Drawing.Point(11, 98 + (i - 1) * 65)
        rectshape3.CornerRadius = 2
        rectshape3.BackStyle = BackStyle.Opaque
        rectshape3.BackColor = Color.Transparent
        rectshape3.Visible = False

        rectshapesub3.Parent = canvasRun
        rectshapesub3.Size = New System.Drawing.Size(889, 24)
        rectshapesub3.Location = New System.Drawing.Point(11, 125 + (i - 1) * 65)
        rectshapesub3.CornerRadius = 2
        rectshapesub3.BackStyle = BackStyle.Opaque
        rectshapesub3.BackColor = Color.Transparent
        rectshapesub3.Visible = False

        i = 4
        canvasRun.Parent = tpRun
        rectshape4.Parent = canvasRun
        rectshape4.Size = New System.Drawing.Size(889, 24)
        rectshape4.Location = New System.Drawing.Point(11, 98 + (i - 1) * 65)
        rectshape4.CornerRadius = 2
        rectshape4.BackStyle = BackStyle.Opaque
        rectshape4.BackColor = Color.Transparent
        rectshape4.Visible = False

        rectshapesub4.Parent = canvasRun
        rectshapesub4.Size = New System.Drawing.Size(889, 24)
        rectshapesub4.Location = New System.Drawing.Point(11, 125 + (i - 1) * 65)
        rectshapesub4.CornerRadius = 2
        rectshapesub4.BackStyle = BackStyle.Opaque
        rectshapesub4.BackColor = Color.Transparent
        rectshapesub4.Visible = False

        i = 5
        canvasRun.Parent = tpRun
        rectshape5.Parent = canvasRun
        rectshape5.Size = New System.Drawing.Size(889, 24)
        rectshape5.Location = New System.Drawing.Point(11, 98 + (i - 1) * 65)
        rectshape5.CornerRadius = 2
        rectshape5.BackStyle = BackStyle.Opaque
        rectshape5.BackColor = Color.Transparent
        rectshape5.Visible = False

        rectshapesub5.Parent = canvasRun
        rectshapesub5.Size = New System.Drawing.Size(889, 24)
        rectshapesub5.Location = New System.Drawing.Point(11, 125 + (i - 1) * 65)
        rectshapesub5.CornerRadius = 2
        rectshapesub5.BackStyle = BackStyle.Opaque
        rectshapesub5.BackColor = Color.Transparent
        rectshapesub5.Visible = False

        i = 6
        canvasRun.Parent = tpRun
        rectshape6.Parent = canvasRun
        rectshape6.Size = New System.Drawing.Size(889, 24)
        rectshape6.Location = New System.Drawing.Point(11, 98 + (i - 1) * 65)
        rectshape6.CornerRadius = 2
        rectshape6.BackStyle = BackStyle.Opaque
        rectshape6.BackColor = Color.Transparent
        rectshape6.Visible = False

        rectshapesub6.Parent = canvasRun
        rectshapesub6.Size = New System.Drawing.Size(889, 24)
        rectshapesub6.Location = New System.Drawing.Point(11, 125 + (i - 1) * 65)
        rectshapesub6.CornerRadius = 2
        rectshapesub6.BackStyle = BackStyle.Opaque
        rectshapesub6.BackColor = Color.Transparent
        rectshapesub6.Visible = False

        i = 7
        canvasRun.Parent = tpRun
        rectshape7.Parent = canvasRun
        rectshape7.Size = New System.Drawing.Size(889, 24)
        rectshape7.Location = New System.Drawing.Point(11, 98 + (i - 1) * 65)
        rectshape7.CornerRadius = 2
        rectshape7.BackStyle = BackStyle.Opaque
        rectshape7.BackColor = Color.Transparent
        rectshape7.Visible = False

        rectshapesub7.Parent = canvasRun
        rectshapesub7.Size = New System.Drawing.Size(889, 24)
        rectshapesub7.Location = New System.Drawing.Point(11, 125 + (i - 1) * 65)
        rectshapesub7.CornerRadius = 2
        rectshapesub7.BackStyle = BackStyle.Opaque
        rectshapesub7.BackColor = Color.Transparent
        rectshapesub7.Visible = False

        i = 8
        canvasRun.Parent = tpRun
        rectshape8.Parent = canvasRun
        rectshape8.Size = New System.Drawing.Size(889, 24)
        rectshape8.Location = New System.Drawing.Point(11, 98 + (i - 1) * 65)
        rectshape8.CornerRadius = 2
        rectshape8.BackStyle = BackStyle.Opaque
        rectshape8.BackColor = Color.Transparent
        rectshape8.Visible = False

        rectshapesub8.Parent = canvasRun
        rectshapesub8.Size = New System.Drawing.Size(889, 24)
        rectshapesub8.Location = New System.Drawing.Point(11, 125 + (i - 1) * 65)
        rectshapesub8.CornerRadius = 2
        rectshapesub8.BackStyle = BackStyle.Opaque
        rectshapesub8.BackColor = Color.Transparent
        rectshapesub8.Visible = False

        canvasRun.Visible = True

        ' The shapes are added pair by pair in row order, so in the Shapes collection each main
        ' bar directly precedes its own sub bar.
        canvasRun.Shapes.Add(rectshape1)
        canvasRun.Shapes.Add(rectshapesub1)
        canvasRun.Shapes.Add(rectshape2)
        canvasRun.Shapes.Add(rectshapesub2)
        canvasRun.Shapes.Add(rectshape3)
        canvasRun.Shapes.Add(rectshapesub3)
        canvasRun.Shapes.Add(rectshape4)
        canvasRun.Shapes.Add(rectshapesub4)
        canvasRun.Shapes.Add(rectshape5)
        canvasRun.Shapes.Add(rectshapesub5)
        canvasRun.Shapes.Add(rectshape6)
        canvasRun.Shapes.Add(rectshapesub6)
        canvasRun.Shapes.Add(rectshape7)
        canvasRun.Shapes.Add(rectshapesub7)
        canvasRun.Shapes.Add(rectshape8)
        canvasRun.Shapes.Add(rectshapesub8)

        ' e is never assigned in this function, so the value returned is Nothing.
        Return e
    End Function

    Private Sub btnDBtest_Click(sender As Object, e As EventArgs) Handles btnDBtest.Click
        ' Uses the Form1 default instance and shows it without blocking this form.
        Form1.Show()
    End Sub

    Private Sub cbKat1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbKat1.SelectedIndexChanged
        ' Kat1 holds the current selection and Kat1_old the value of the last successful load. The
        ' empty branch skips the reload when the event fires but the value has not changed.
        Kat1 = cbKat1.SelectedValue
        If Kat1 = Kat1_old Then

        Else
            ' The old value is updated only after the load succeeds. If the load throws, the
            ' message is shown and choosing the same category again retries the load.
            Try
                LoadDevice1cb(cbKat1.SelectedValue)
                Kat1_old = Kat1
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub cbKat2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbKat2.SelectedIndexChanged
        ' Same pattern as the first category combo: slot 2 is reloaded only when Kat2 differs from
        ' Kat2_old, and Kat2_old moves only after LoadDevice2cb returns without throwing.
        Kat2 = cbKat2.SelectedValue
        If Kat2 = Kat2_old Then

        Else
            Try
                LoadDevice2cb(cbKat2.SelectedValue)
                Kat2_old = Kat2
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub cbKat3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbKat3.SelectedIndexChanged
        ' Slot 3 follows the same rule, so a failed LoadDevice3cb leaves Kat3_old unchanged and
        ' the next selection of that value retries.
        Kat3 = cbKat3.SelectedValue
        If Kat3 = Kat3_old Then

        Else
            Try
                LoadDevice3cb(cbKat3.SelectedValue)
                Kat3_old = Kat3
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub cbKat4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbKat4.SelectedIndexChanged
        ' Slot 4 follows the same rule, with Kat4_old moved only after a successful LoadDevice4cb.
        Kat4 = cbKat4.SelectedValue
        If Kat4 = Kat4_old Then

        Else
            Try
                LoadDevice4cb(cbKat4.SelectedValue)
                Kat4_old = Kat4
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim strName As String

        ' LoadDB runs before any name is read, so the cbDev texts used below are whatever those
        ' combos hold once that call returns.
        Call LoadDB()

        ' Names longer than 20 characters are cut to their first 20. A 25-character name loses its
        ' last 5, while a name of 20 or fewer is copied whole. Devices 1 and 2 go to the RS name
        ' boxes, and devices 3 and 4 go to the Eth ones.
        If cbDev1.Text.Length > 20 Then : strName = cbDev1.Text.Substring(0, 20) : Else : strName = cbDev1.Text : End If
        mtbDevNameRS1.Text = strName

        If cbDev2.Text.Length > 20 Then : strName = cbDev2.Text.Substring(0, 20) : Else : strName = cbDev2.Text : End If
        mtbDevNameRS2.Text = strName

        If cbDev3.Text.Length > 20 Then : strName = cbDev3.Text.Substring(0, 20) : Else : strName = cbDev3.Text : End If
        mtbDevNameEth1.Text = strName

        If cbDev4.Text.Length > 20 Then : strName = cbDev4.Text.Substring(0, 20) : Else : strName = cbDev4.Text : End If
        mtbDevNameEth2.Text = strName

    End Sub

    Private Sub LoadDBwithoutClear()

        ' SelectedValue and Text of each device combo are copied into shared fields first, because
        ' the labels and loaders below read those fields rather than the combos.
        deviceid1 = cbDev1.SelectedValue : deviceid2 = cbDev2.SelectedValue : deviceid3 = cbDev3.SelectedValue : deviceid4 = cbDev4.SelectedValue
        Device1 = cbDev1.Text : Device2 = cbDev2.Text : Device3 = cbDev3.Text : Device4 = cbDev4.Text

        ' Each device name is shown in three labels, one each for the Boot, Shtd and Run groups,
        ' so all three show the same current selection.
        lbBootDevice1.Text = Device1 : lbShtdDevice1.Text = Device1 : lbRunDevice1.Text = Device1
        lbBootDevice2.Text = Device2 : lbShtdDevice2.Text = Device2 : lbRunDevice2.Text = Device2
        lbBootDevice3.Text = Device3 : lbShtdDevice3.Text = Device3 : lbRunDevice3.Text = Device3
        lbBootDevice4.Text = Device4 : lbShtdDevice4.Text = Device4 : lbRunDevice4.Text = Device4

        ' Each loader sits in its own Try with an empty Catch. A failure for one device is
        ' therefore silently ignored, and the remaining devices still load. A combo whose loader
        ' fails keeps whatever contents the loader left in it.
        Try
            LoadDevice1CmdCombobox(deviceid1, cbCmdDev1)
        Catch ex As Exception
        End Try

        Try
            LoadDevice2CmdCombobox(deviceid2, cbCmdDev2)
        Catch ex As Exception
        End Try

        Try
            LoadDevice3CmdCombobox(deviceid3, cbCmdDev3)
        Catch ex As Exception
        End Try

        Try
            LoadDevice4CmdCombobox(deviceid4, cbCmdDev4)
        Catch ex As Exception
        End Try

        ' The HexAscii loads start only after all four command combos have been attempted. Each is
        ' keyed by the same device ID read at the top of this method.
        Try
            LoadDevice1HexAscii(deviceid1)
        Catch ex As Exception
        End Try

        Try
            LoadDevice2HexAscii(deviceid2)
        Catch ex As Exception
        End Try

        Try
            LoadDevice3HexAscii(deviceid3)
        Catch ex As Exception
        End Try

        Try
            LoadDevice4HexAscii(deviceid4)
        Catch ex As Exception
        End Try

    End Sub
End Class
