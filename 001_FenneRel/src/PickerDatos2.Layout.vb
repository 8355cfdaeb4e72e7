Imports System.ComponentModel

''' <summary>
''' Manual weighing and ticket edit: the plainest layout of the controls PickerDatos2.Weighing.vb uses
''' (plate, gross, tare and net, the three extra tares, notes, free fields, the save box), with
''' the handlers that have no Handles clauses wired here; and the two steps nothing held, loading
''' the boxes and saving them.
''' </summary>
Partial Public Class PickerDatos2
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtObservaciones, lger_txtPesoBruto, lger_txtPesoTara, lger_txtPesoNeto, txtTara As garreniaTextBox
    Friend WithEvents lger_txtPeso1, lger_txtPeso2, lger_txtPeso3, txtPesoMax, txtTar, txtEntPla, txtBusq As garreniaTextBox
    Friend WithEvents txtCamLibre1, txtCamLibre2, txtCamLibre3, txtCamLibre4, txtCamLibre5 As garreniaTextBox
    Friend WithEvents cbMotBasc, cbFiltroTxt As garreniaCombo
    Friend WithEvents chbCaducidad, chbVehAcopEnt As garreniaSwitch
    Friend WithEvents grpVehAcopEnt As GroupBox
    Friend WithEvents dtpCaducidad1, dtpCaducidad2 As DateTimePicker
    Friend WithEvents iconCaducidad1, iconCaducidad2, btnBreak As garreniaBoton
    Friend WithEvents worker As BackgroundWorker

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.worker = New BackgroundWorker() With {.WorkerReportsProgress = True}
        Me.txtObservaciones = New garreniaTextBox() With {.Name = "txtObservaciones"}
        Me.lger_txtPesoBruto = New garreniaTextBox() With {.Name = "lger_txtPesoBruto", .SoloNumeros = True}
        Me.lger_txtPesoTara = New garreniaTextBox() With {.Name = "lger_txtPesoTara", .Sololectura = True}
        Me.lger_txtPesoNeto = New garreniaTextBox() With {.Name = "lger_txtPesoNeto", .Sololectura = True}
        Me.txtTara = New garreniaTextBox() With {.Name = "txtTara", .SoloNumeros = True}
        Me.lger_txtPeso1 = New garreniaTextBox() With {.Name = "lger_txtPeso1", .SoloNumeros = True}
        Me.lger_txtPeso2 = New garreniaTextBox() With {.Name = "lger_txtPeso2", .SoloNumeros = True}
        Me.lger_txtPeso3 = New garreniaTextBox() With {.Name = "lger_txtPeso3", .SoloNumeros = True}
        Me.txtPesoMax = New garreniaTextBox() With {.Name = "txtPesoMax", .SoloNumeros = True}
        Me.txtTar = New garreniaTextBox() With {.Name = "txtTar"}
        Me.txtEntPla = New garreniaTextBox() With {.Name = "txtEntPla"}
        Me.txtBusq = New garreniaTextBox() With {.Name = "txtBusq"}
        Me.txtCamLibre1 = New garreniaTextBox() With {.Name = "txtCamLibre1"}
        Me.txtCamLibre2 = New garreniaTextBox() With {.Name = "txtCamLibre2"}
        Me.txtCamLibre3 = New garreniaTextBox() With {.Name = "txtCamLibre3"}
        Me.txtCamLibre4 = New garreniaTextBox() With {.Name = "txtCamLibre4"}
        Me.txtCamLibre5 = New garreniaTextBox() With {.Name = "txtCamLibre5"}
        Me.cbMotBasc = New garreniaCombo() With {.Name = "cbMotBasc"}
        Me.cbFiltroTxt = New garreniaCombo() With {.Name = "cbFiltroTxt"}
        Me.chbCaducidad = New garreniaSwitch() With {.Name = "chbCaducidad"}
        Me.chbVehAcopEnt = New garreniaSwitch() With {.Name = "chbVehAcopEnt"}
        Me.grpVehAcopEnt = New GroupBox() With {.Name = "grpVehAcopEnt"}
        Me.dtpCaducidad1 = New DateTimePicker() With {.Name = "dtpCaducidad1"}
        Me.dtpCaducidad2 = New DateTimePicker() With {.Name = "dtpCaducidad2"}
        Me.iconCaducidad1 = New garreniaBoton() With {.Name = "iconCaducidad1", .Visible = False}
        Me.iconCaducidad2 = New garreniaBoton() With {.Name = "iconCaducidad2", .Visible = False}
        Me.btnBreak = New garreniaBoton() With {.Name = "btnBreak", .Visible = False}
        Me.bsave = New garreniaTextBox() With {.Name = "bsave", .Sololectura = True}
        Me.bexit = New garreniaBoton() With {.Name = "bexit", .DialogResult = DialogResult.Cancel}
        For Each t As garreniaTextBox In {Me.txtObservaciones, Me.lger_txtPesoBruto, Me.lger_txtPesoTara, Me.lger_txtPesoNeto, Me.txtTara, Me.lger_txtPeso1, Me.lger_txtPeso2, Me.lger_txtPeso3, Me.txtPesoMax, Me.txtTar, Me.txtEntPla, Me.txtCamLibre1, Me.txtCamLibre2, Me.txtCamLibre3, Me.txtCamLibre4, Me.txtCamLibre5, Me.txtBusq, Me.bsave}
            t.Size = New Size(300, 30)
            t.Description = t.Name
        Next
        colocar(Me, {Me.txtObservaciones, Me.lger_txtPesoBruto, Me.txtTara, Me.lger_txtPeso1, Me.lger_txtPeso2, Me.lger_txtPeso3, Me.lger_txtPesoTara, Me.lger_txtPesoNeto, Me.txtPesoMax, Me.cbMotBasc, Me.txtTar, Me.txtEntPla, Me.txtCamLibre1, Me.txtCamLibre2, Me.txtCamLibre3, Me.txtCamLibre4, Me.txtCamLibre5, Me.chbCaducidad, Me.dtpCaducidad1, Me.iconCaducidad1, Me.dtpCaducidad2, Me.iconCaducidad2, Me.chbVehAcopEnt, Me.grpVehAcopEnt, Me.cbFiltroTxt, Me.txtBusq, Me.btnBreak, Me.bexit, Me.bsave})
        Me.Name = "PickerDatos2"
        Me.ClientSize = New Size(1024, 700)
        Me.StartPosition = FormStartPosition.CenterScreen

        AddHandler Me.bsave.ActionClick, AddressOf btnGuardar_Click
        AddHandler Me.txtTara.ActionClick, AddressOf txtTara_Click
        AddHandler Me.lger_txtPeso1.ActionClick, AddressOf lger_txtPeso1_Click
        AddHandler Me.lger_txtPeso2.ActionClick, AddressOf lger_txtPeso2_Click
        AddHandler Me.lger_txtPeso3.ActionClick, AddressOf lger_txtPeso3_Click
        AddHandler Me.txtBusq.TextOnChanged, AddressOf txtBusq_TextChanged
        AddHandler Me.worker.DoWork, AddressOf worker_DoWork
        AddHandler Me.worker.ProgressChanged, AddressOf worker_ProgressChanged
        AddHandler Me.worker.RunWorkerCompleted, AddressOf worker_RunWorkerCompleted
    End Sub

    ''' <summary>
    ''' Editing: the history's current ticket (table 16), every column kept in lreg as text and the
    ''' plate, weights, notes and free fields shown. A new weighing: the plate set by setMatricula
    ''' and the scale's weight as gross.
    ''' </summary>
    Private Sub cargarDatos()
        If _esEdicion Then
            Dim k As DataRowView = db.tablas(16).BindingSourceMy.Current
            lreg.Clear()
            For i As Integer = 0 To k.Row.ItemArray.Count - 1
                lreg.Add(k(i).ToString())
            Next
            lreg(2) = myDB.utilDateToStr(lreg(2))
            lreg(3) = myDB.utilDateToStr(lreg(3))
            txtObservaciones.Text = lreg(1)
            lger_txtPesoBruto.Text = lreg(24)
            txtTara.Text = lreg(44)
            lger_txtPeso1.Text = lreg(45)
            lger_txtPeso2.Text = lreg(46)
            lger_txtPeso3.Text = lreg(47)
            txtTar.Text = lreg(15)
            txtEntPla.Text = lreg(16)
            txtCamLibre1.Text = lreg(52)
            txtCamLibre2.Text = lreg(53)
            txtCamLibre3.Text = lreg(54)
            txtCamLibre4.Text = lreg(55)
            txtCamLibre5.Text = lreg(56)
            calcular()
        Else
            txtObservaciones.Text = _Matricula
            setPeso(frmMain.Basculas.getPeso())
        End If
    End Sub

    ''' <summary>
    ''' Editing: the boxes go back into lreg and the caller saves it. A new weighing: the gross is
    ''' put on the scale as a manual weight and the worker creates the record: the preprogrammed
    ''' tare (functionality 1), the two readings (2), else a second weighing when a tare is typed or
    ''' the plate has a first weighing pending in table 8, and a first weighing when not.
    ''' </summary>
    Private Sub guadaDatos()
        calcular()
        If _esEdicion Then
            lreg(1) = txtObservaciones.Text
            lreg(15) = txtTar.Text
            lreg(16) = txtEntPla.Text
            lreg(24) = CStr(calc(lger_txtPesoBruto.Text))
            lreg(25) = CStr(calc(lger_txtPesoTara.Text))
            lreg(26) = CStr(calc(lger_txtPesoNeto.Text))
            lreg(44) = CStr(calc(txtTara.Text))
            lreg(45) = CStr(calc(lger_txtPeso1.Text))
            lreg(46) = CStr(calc(lger_txtPeso2.Text))
            lreg(47) = CStr(calc(lger_txtPeso3.Text))
            lreg(52) = txtCamLibre1.Text
            lreg(53) = txtCamLibre2.Text
            lreg(54) = txtCamLibre3.Text
            lreg(55) = txtCamLibre4.Text
            lreg(56) = txtCamLibre5.Text
            DialogResult = DialogResult.OK
            Exit Sub
        End If
        _Matricula = txtObservaciones.Text
        esSegunda = calc(txtTara.Text) <> 0
        For Each t As garreniaTextBox In {txtTara, lger_txtPeso1, lger_txtPeso2, lger_txtPeso3}
            t.Text = CStr(calc(t.Text))
        Next
        Dim tipo As Integer
        Select Case _funcionalidad
            Case 1
                tipo = 1
            Case 2
                tipo = 3
            Case Else
                db.tablas(8).FillBindingSource()
                tipo = If(esSegunda OrElse db.tablas(8).BindingSourceMy.Find(My.Resources.param1_tablaRec, _Matricula) >= 0, 0, 2)
        End Select
        frmMain.Basculas.setPeso(calc(lger_txtPesoBruto.Text), True)
        bsave.Visible = False
        worker.RunWorkerAsync(tipo)
    End Sub
End Class
