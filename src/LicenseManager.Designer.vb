<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class LicenseManager
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    'Required by the Windows Form Designer
    Friend WithEvents FeatureListView As System.Windows.Forms.ListView
    Friend WithEvents FeatureColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents VersionColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents DescriptionColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents ExpiryColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents LockCodeInternalLabel As System.Windows.Forms.Label
    Friend WithEvents LockCodeInternalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LockCodeExternalLabel As System.Windows.Forms.Label
    Friend WithEvents LockCodeExternalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents RequestButton As System.Windows.Forms.Button
    Friend WithEvents AboutButton As System.Windows.Forms.Button

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'THIS PROCEDURE MUST BE MODIFIED USING THE FORM DESIGNER.
    'DO NOT MODIFY ITS CONTENT USING THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.FeatureListView = New System.Windows.Forms.ListView()
        Me.FeatureColumn = New System.Windows.Forms.ColumnHeader()
        Me.VersionColumn = New System.Windows.Forms.ColumnHeader()
        Me.DescriptionColumn = New System.Windows.Forms.ColumnHeader()
        Me.ExpiryColumn = New System.Windows.Forms.ColumnHeader()
        Me.LockCodeInternalLabel = New System.Windows.Forms.Label()
        Me.LockCodeInternalTextBox = New System.Windows.Forms.TextBox()
        Me.LockCodeExternalLabel = New System.Windows.Forms.Label()
        Me.LockCodeExternalTextBox = New System.Windows.Forms.TextBox()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.RequestButton = New System.Windows.Forms.Button()
        Me.AboutButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'FeatureListView
        '
        Me.FeatureListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FeatureColumn, Me.VersionColumn, Me.DescriptionColumn, Me.ExpiryColumn})
        Me.FeatureListView.FullRowSelect = True
        Me.FeatureListView.Location = New System.Drawing.Point(12, 12)
        Me.FeatureListView.Name = "FeatureListView"
        Me.FeatureListView.Size = New System.Drawing.Size(536, 180)
        Me.FeatureListView.View = System.Windows.Forms.View.Details
        Me.FeatureColumn.Text = "Feature"
        Me.FeatureColumn.Width = 140
        Me.VersionColumn.Text = "Version"
        Me.VersionColumn.Width = 70
        Me.DescriptionColumn.Text = "Description"
        Me.DescriptionColumn.Width = 220
        Me.ExpiryColumn.Text = "Expiry"
        Me.ExpiryColumn.Width = 100
        '
        'LockCodeInternalLabel
        '
        Me.LockCodeInternalLabel.Location = New System.Drawing.Point(12, 206)
        Me.LockCodeInternalLabel.Name = "LockCodeInternalLabel"
        Me.LockCodeInternalLabel.Size = New System.Drawing.Size(122, 20)
        Me.LockCodeInternalLabel.Text = "Internal lock code:"
        '
        'LockCodeInternalTextBox
        '
        Me.LockCodeInternalTextBox.Location = New System.Drawing.Point(140, 204)
        Me.LockCodeInternalTextBox.Name = "LockCodeInternalTextBox"
        Me.LockCodeInternalTextBox.ReadOnly = True
        Me.LockCodeInternalTextBox.Size = New System.Drawing.Size(408, 20)
        '
        'LockCodeExternalLabel
        '
        Me.LockCodeExternalLabel.Location = New System.Drawing.Point(12, 232)
        Me.LockCodeExternalLabel.Name = "LockCodeExternalLabel"
        Me.LockCodeExternalLabel.Size = New System.Drawing.Size(122, 20)
        Me.LockCodeExternalLabel.Text = "External lock code:"
        '
        'LockCodeExternalTextBox
        '
        Me.LockCodeExternalTextBox.Location = New System.Drawing.Point(140, 230)
        Me.LockCodeExternalTextBox.Name = "LockCodeExternalTextBox"
        Me.LockCodeExternalTextBox.ReadOnly = True
        Me.LockCodeExternalTextBox.Size = New System.Drawing.Size(408, 20)
        '
        'StatusLabel
        '
        Me.StatusLabel.Location = New System.Drawing.Point(12, 262)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(536, 90)
        '
        'RequestButton
        '
        Me.RequestButton.Location = New System.Drawing.Point(392, 362)
        Me.RequestButton.Name = "RequestButton"
        Me.RequestButton.Size = New System.Drawing.Size(75, 25)
        Me.RequestButton.Text = "Request"
        '
        'AboutButton
        '
        Me.AboutButton.Location = New System.Drawing.Point(473, 362)
        Me.AboutButton.Name = "AboutButton"
        Me.AboutButton.Size = New System.Drawing.Size(75, 25)
        Me.AboutButton.Text = "About..."
        '
        'LicenseManager
        '
        Me.ClientSize = New System.Drawing.Size(560, 400)
        Me.Controls.Add(Me.FeatureListView)
        Me.Controls.Add(Me.LockCodeInternalLabel)
        Me.Controls.Add(Me.LockCodeInternalTextBox)
        Me.Controls.Add(Me.LockCodeExternalLabel)
        Me.Controls.Add(Me.LockCodeExternalTextBox)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.RequestButton)
        Me.Controls.Add(Me.AboutButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "LicenseManager"
        Me.Text = "License Manager"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
