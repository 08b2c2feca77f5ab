<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmАукционы
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel_0_Главная = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCaption = New System.Windows.Forms.Label()
        Me.dgv_Лоты = New System.Windows.Forms.DataGridView()
        Me.btn_Ввод = New System.Windows.Forms.Button()
        Me.btn_Редактирование = New System.Windows.Forms.Button()
        Me.TableLayoutPanel_0_Главная.SuspendLayout()
        CType(Me.dgv_Лоты, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel_0_Главная
        '
        Me.TableLayoutPanel_0_Главная.ColumnCount = 3
        Me.TableLayoutPanel_0_Главная.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_0_Главная.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel_0_Главная.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel_0_Главная.Controls.Add(Me.lblCaption, 0, 0)
        Me.TableLayoutPanel_0_Главная.Controls.Add(Me.dgv_Лоты, 0, 1)
        Me.TableLayoutPanel_0_Главная.Controls.Add(Me.btn_Ввод, 1, 2)
        Me.TableLayoutPanel_0_Главная.Controls.Add(Me.btn_Редактирование, 2, 2)
        Me.TableLayoutPanel_0_Главная.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_0_Главная.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel_0_Главная.Name = "TableLayoutPanel_0_Главная"
        Me.TableLayoutPanel_0_Главная.RowCount = 3
        Me.TableLayoutPanel_0_Главная.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel_0_Главная.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel_0_Главная.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel_0_Главная.Size = New System.Drawing.Size(829, 411)
        Me.TableLayoutPanel_0_Главная.TabIndex = 1
        '
        'lblCaption
        '
        Me.lblCaption.BackColor = System.Drawing.Color.Gray
        Me.TableLayoutPanel_0_Главная.SetColumnSpan(Me.lblCaption, 3)
        Me.lblCaption.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCaption.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCaption.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblCaption.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.TabIndex = 4
        Me.lblCaption.Text = "13 ОИП: Договоры купли-продажи"
        Me.lblCaption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgv_Лоты
        '
        Me.dgv_Лоты.AllowUserToAddRows = False
        Me.dgv_Лоты.AllowUserToDeleteRows = False
        Me.TableLayoutPanel_0_Главная.SetColumnSpan(Me.dgv_Лоты, 3)
        Me.dgv_Лоты.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_Лоты.MultiSelect = False
        Me.dgv_Лоты.Name = "dgv_Лоты"
        Me.dgv_Лоты.ReadOnly = True
        Me.dgv_Лоты.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Лоты.TabIndex = 0
        '
        'btn_Ввод
        '
        Me.btn_Ввод.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_Ввод.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btn_Ввод.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Ввод.Name = "btn_Ввод"
        Me.btn_Ввод.TabIndex = 1
        Me.btn_Ввод.Text = "Ввод"
        Me.btn_Ввод.UseVisualStyleBackColor = True
        '
        'btn_Редактирование
        '
        Me.btn_Редактирование.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_Редактирование.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btn_Редактирование.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Редактирование.Name = "btn_Редактирование"
        Me.btn_Редактирование.TabIndex = 2
        Me.btn_Редактирование.Text = "Редактирование"
        Me.btn_Редактирование.UseVisualStyleBackColor = True
        '
        'frmАукционы
        '
        Me.ClientSize = New System.Drawing.Size(829, 411)
        Me.Controls.Add(Me.TableLayoutPanel_0_Главная)
        Me.Name = "frmАукционы"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TableLayoutPanel_0_Главная.ResumeLayout(False)
        CType(Me.dgv_Лоты, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel_0_Главная As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents dgv_Лоты As System.Windows.Forms.DataGridView
    Friend WithEvents btn_Ввод As System.Windows.Forms.Button
    Friend WithEvents btn_Редактирование As System.Windows.Forms.Button
End Class
