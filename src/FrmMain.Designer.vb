<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.DgvUsers = New System.Windows.Forms.DataGridView()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxbUserID = New System.Windows.Forms.TextBox()
        Me.ChkUserStatus = New System.Windows.Forms.CheckBox()
        Me.BtnUsersAddNew = New System.Windows.Forms.Button()
        Me.BtnChangeUserPass = New System.Windows.Forms.Button()
        Me.BtnUsersClear = New System.Windows.Forms.Button()
        Me.LblLast = New System.Windows.Forms.Label()
        Me.BtnSaveUsr = New System.Windows.Forms.Button()
        Me.BtnResetUserPass = New System.Windows.Forms.Button()
        Me.BtnDelUser = New System.Windows.Forms.Button()
        Me.LblCountR = New System.Windows.Forms.Label()
        Me.TxbUserName = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxbUserEmail = New System.Windows.Forms.TextBox()
        Me.TxbUserFullName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtnSucAdicionales = New System.Windows.Forms.Button()
        CType(Me.DgvUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DgvUsers
        '
        Me.DgvUsers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvUsers.Location = New System.Drawing.Point(12, 12)
        Me.DgvUsers.Name = "DgvUsers"
        Me.DgvUsers.Size = New System.Drawing.Size(416, 250)
        Me.DgvUsers.TabIndex = 35
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(669, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 13)
        Me.Label11.TabIndex = 74
        Me.Label11.Text = "ID"
        '
        'TxbUserID
        '
        Me.TxbUserID.Location = New System.Drawing.Point(691, 15)
        Me.TxbUserID.MaxLength = 12
        Me.TxbUserID.Name = "TxbUserID"
        Me.TxbUserID.ReadOnly = True
        Me.TxbUserID.Size = New System.Drawing.Size(37, 20)
        Me.TxbUserID.TabIndex = 73
        Me.TxbUserID.Text = "1"
        Me.TxbUserID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkUserStatus
        '
        Me.ChkUserStatus.AutoSize = True
        Me.ChkUserStatus.Location = New System.Drawing.Point(496, 145)
        Me.ChkUserStatus.Name = "ChkUserStatus"
        Me.ChkUserStatus.Size = New System.Drawing.Size(62, 17)
        Me.ChkUserStatus.TabIndex = 59
        Me.ChkUserStatus.Text = "Activo"
        Me.ChkUserStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkUserStatus.UseVisualStyleBackColor = True
        '
        'BtnUsersAddNew
        '
        Me.BtnUsersAddNew.Location = New System.Drawing.Point(446, 12)
        Me.BtnUsersAddNew.Name = "BtnUsersAddNew"
        Me.BtnUsersAddNew.Size = New System.Drawing.Size(75, 23)
        Me.BtnUsersAddNew.TabIndex = 53
        Me.BtnUsersAddNew.Text = "Nuevo..."
        Me.BtnUsersAddNew.UseVisualStyleBackColor = True
        '
        'BtnChangeUserPass
        '
        Me.BtnChangeUserPass.Location = New System.Drawing.Point(447, 168)
        Me.BtnChangeUserPass.Name = "BtnChangeUserPass"
        Me.BtnChangeUserPass.Size = New System.Drawing.Size(88, 34)
        Me.BtnChangeUserPass.TabIndex = 62
        Me.BtnChangeUserPass.Text = "Cambiar Contraseña Usuario"
        Me.BtnChangeUserPass.UseVisualStyleBackColor = True
        '
        'BtnUsersClear
        '
        Me.BtnUsersClear.Location = New System.Drawing.Point(527, 12)
        Me.BtnUsersClear.Name = "BtnUsersClear"
        Me.BtnUsersClear.Size = New System.Drawing.Size(73, 23)
        Me.BtnUsersClear.TabIndex = 65
        Me.BtnUsersClear.Text = "Limpiar"
        Me.BtnUsersClear.UseVisualStyleBackColor = True
        '
        'LblLast
        '
        Me.LblLast.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLast.Location = New System.Drawing.Point(496, 122)
        Me.LblLast.Name = "LblLast"
        Me.LblLast.Size = New System.Drawing.Size(214, 15)
        Me.LblLast.TabIndex = 69
        Me.LblLast.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnSaveUsr
        '
        Me.BtnSaveUsr.Location = New System.Drawing.Point(641, 168)
        Me.BtnSaveUsr.Name = "BtnSaveUsr"
        Me.BtnSaveUsr.Size = New System.Drawing.Size(88, 34)
        Me.BtnSaveUsr.TabIndex = 60
        Me.BtnSaveUsr.Text = "Grabar Datos Usuario"
        Me.BtnSaveUsr.UseVisualStyleBackColor = True
        '
        'BtnResetUserPass
        '
        Me.BtnResetUserPass.Location = New System.Drawing.Point(544, 168)
        Me.BtnResetUserPass.Name = "BtnResetUserPass"
        Me.BtnResetUserPass.Size = New System.Drawing.Size(88, 34)
        Me.BtnResetUserPass.TabIndex = 63
        Me.BtnResetUserPass.Text = "Borrar Contraseña"
        Me.BtnResetUserPass.UseVisualStyleBackColor = True
        '
        'BtnDelUser
        '
        Me.BtnDelUser.Location = New System.Drawing.Point(447, 205)
        Me.BtnDelUser.Name = "BtnDelUser"
        Me.BtnDelUser.Size = New System.Drawing.Size(88, 34)
        Me.BtnDelUser.TabIndex = 64
        Me.BtnDelUser.Text = "Borrar Usuario"
        Me.BtnDelUser.UseVisualStyleBackColor = True
        '
        'LblCountR
        '
        Me.LblCountR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCountR.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCountR.Location = New System.Drawing.Point(446, 242)
        Me.LblCountR.Name = "LblCountR"
        Me.LblCountR.Size = New System.Drawing.Size(32, 20)
        Me.LblCountR.TabIndex = 70
        Me.LblCountR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxbUserName
        '
        Me.TxbUserName.Location = New System.Drawing.Point(496, 42)
        Me.TxbUserName.MaxLength = 50
        Me.TxbUserName.Name = "TxbUserName"
        Me.TxbUserName.Size = New System.Drawing.Size(232, 20)
        Me.TxbUserName.TabIndex = 54
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(450, 97)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 68
        Me.Label7.Text = "Correo"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(444, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "Usuario"
        '
        'TxbUserEmail
        '
        Me.TxbUserEmail.Location = New System.Drawing.Point(496, 94)
        Me.TxbUserEmail.MaxLength = 512
        Me.TxbUserEmail.Name = "TxbUserEmail"
        Me.TxbUserEmail.Size = New System.Drawing.Size(232, 20)
        Me.TxbUserEmail.TabIndex = 56
        '
        'TxbUserFullName
        '
        Me.TxbUserFullName.Location = New System.Drawing.Point(496, 68)
        Me.TxbUserFullName.MaxLength = 512
        Me.TxbUserFullName.Name = "TxbUserFullName"
        Me.TxbUserFullName.Size = New System.Drawing.Size(232, 20)
        Me.TxbUserFullName.TabIndex = 55
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(450, 71)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 67
        Me.Label6.Text = "Nombre"
        '
        'BtnSucAdicionales
        '
        Me.BtnSucAdicionales.Location = New System.Drawing.Point(544, 208)
        Me.BtnSucAdicionales.Name = "BtnSucAdicionales"
        Me.BtnSucAdicionales.Size = New System.Drawing.Size(88, 31)
        Me.BtnSucAdicionales.TabIndex = 75
        Me.BtnSucAdicionales.Text = "Sucursales"
        Me.BtnSucAdicionales.UseVisualStyleBackColor = True
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(742, 272)
        Me.Controls.Add(Me.BtnSucAdicionales)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TxbUserID)
        Me.Controls.Add(Me.ChkUserStatus)
        Me.Controls.Add(Me.BtnUsersAddNew)
        Me.Controls.Add(Me.BtnChangeUserPass)
        Me.Controls.Add(Me.BtnUsersClear)
        Me.Controls.Add(Me.LblLast)
        Me.Controls.Add(Me.BtnSaveUsr)
        Me.Controls.Add(Me.BtnResetUserPass)
        Me.Controls.Add(Me.BtnDelUser)
        Me.Controls.Add(Me.LblCountR)
        Me.Controls.Add(Me.TxbUserName)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxbUserEmail)
        Me.Controls.Add(Me.TxbUserFullName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DgvUsers)
        Me.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMain"
        Me.Text = "Usuarios"
        CType(Me.DgvUsers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DgvUsers As DataGridView
    Friend WithEvents Label11 As Label
    Friend WithEvents TxbUserID As TextBox
    Friend WithEvents ChkUserStatus As CheckBox
    Friend WithEvents BtnUsersAddNew As Button
    Friend WithEvents BtnChangeUserPass As Button
    Friend WithEvents BtnUsersClear As Button
    Friend WithEvents LblLast As Label
    Friend WithEvents BtnSaveUsr As Button
    Friend WithEvents BtnResetUserPass As Button
    Friend WithEvents BtnDelUser As Button
    Friend WithEvents LblCountR As Label
    Friend WithEvents TxbUserName As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TxbUserEmail As TextBox
    Friend WithEvents TxbUserFullName As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents BtnSucAdicionales As Button
End Class
