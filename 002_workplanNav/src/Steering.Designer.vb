Partial Public Class Steering
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlTabSelect As System.Windows.Forms.Panel
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents clbTasks As System.Windows.Forms.CheckedListBox
    Friend WithEvents tabNavigator As System.Windows.Forms.TabControl
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents tabLoanSummary As System.Windows.Forms.TabPage
    Friend WithEvents tabAppendencies As System.Windows.Forms.TabPage
    Friend WithEvents tabOverview As System.Windows.Forms.TabPage
    Friend WithEvents tabProjectDescription As System.Windows.Forms.TabPage
    Friend WithEvents tabTenancy As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents tabAreaMarket As System.Windows.Forms.TabPage
    Friend WithEvents tabFinancialAnalysis As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tabDeveloperInformation As System.Windows.Forms.TabPage

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.clbTasks = New System.Windows.Forms.CheckedListBox
        Me.pnlTabSelect = New System.Windows.Forms.Panel
        Me.tabNavigator = New System.Windows.Forms.TabControl
        Me.tabLoanSummary = New System.Windows.Forms.TabPage
        Me.tabOverview = New System.Windows.Forms.TabPage
        Me.tabProjectDescription = New System.Windows.Forms.TabPage
        Me.tabTenancy = New System.Windows.Forms.TabPage
        Me.tabAreaMarket = New System.Windows.Forms.TabPage
        Me.tabFinancialAnalysis = New System.Windows.Forms.TabPage
        Me.tabDeveloperInformation = New System.Windows.Forms.TabPage
        Me.tabAppendencies = New System.Windows.Forms.TabPage
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlTabSelect.SuspendLayout()
        Me.tabNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.TextBox1})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(288, 44)
        Me.Panel1.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(8, 12)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(184, 20)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "TextBox1"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(200, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Button1"
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 44)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(288, 3)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.clbTasks})
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 47)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(140, 429)
        Me.Panel2.TabIndex = 2
        '
        'Splitter2
        '
        Me.Splitter2.Location = New System.Drawing.Point(140, 47)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(3, 429)
        Me.Splitter2.TabIndex = 3
        Me.Splitter2.TabStop = False
        '
        'clbTasks
        '
        Me.clbTasks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.clbTasks.Name = "clbTasks"
        Me.clbTasks.Size = New System.Drawing.Size(140, 424)
        Me.clbTasks.TabIndex = 0
        '
        'pnlTabSelect
        '
        Me.pnlTabSelect.Controls.AddRange(New System.Windows.Forms.Control() {Me.tabNavigator})
        Me.pnlTabSelect.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTabSelect.Location = New System.Drawing.Point(143, 47)
        Me.pnlTabSelect.Name = "pnlTabSelect"
        Me.pnlTabSelect.Size = New System.Drawing.Size(145, 429)
        Me.pnlTabSelect.TabIndex = 4
        '
        'tabNavigator
        '
        Me.tabNavigator.Controls.AddRange(New System.Windows.Forms.Control() {Me.tabLoanSummary, Me.tabOverview, Me.tabProjectDescription, Me.tabTenancy, Me.tabAreaMarket, Me.tabFinancialAnalysis, Me.tabDeveloperInformation, Me.tabAppendencies})
        Me.tabNavigator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabNavigator.Name = "tabNavigator"
        Me.tabNavigator.SelectedIndex = 0
        Me.tabNavigator.Size = New System.Drawing.Size(145, 429)
        Me.tabNavigator.TabIndex = 0
        '
        'tabLoanSummary
        '
        Me.tabLoanSummary.Location = New System.Drawing.Point(4, 22)
        Me.tabLoanSummary.Name = "tabLoanSummary"
        Me.tabLoanSummary.Size = New System.Drawing.Size(137, 403)
        Me.tabLoanSummary.TabIndex = 0
        Me.tabLoanSummary.Text = "Summary Of Loan"
        '
        'tabOverview
        '
        Me.tabOverview.Location = New System.Drawing.Point(4, 22)
        Me.tabOverview.Name = "tabOverview"
        Me.tabOverview.Size = New System.Drawing.Size(137, 403)
        Me.tabOverview.TabIndex = 1
        Me.tabOverview.Text = "Overview"
        '
        'tabProjectDescription
        '
        Me.tabProjectDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabProjectDescription.Name = "tabProjectDescription"
        Me.tabProjectDescription.Size = New System.Drawing.Size(137, 403)
        Me.tabProjectDescription.TabIndex = 2
        Me.tabProjectDescription.Text = "Project Description"
        '
        'tabTenancy
        '
        Me.tabTenancy.Location = New System.Drawing.Point(4, 22)
        Me.tabTenancy.Name = "tabTenancy"
        Me.tabTenancy.Size = New System.Drawing.Size(137, 403)
        Me.tabTenancy.TabIndex = 3
        Me.tabTenancy.Text = "Tenancy"
        '
        'tabAreaMarket
        '
        Me.tabAreaMarket.Location = New System.Drawing.Point(4, 22)
        Me.tabAreaMarket.Name = "tabAreaMarket"
        Me.tabAreaMarket.Size = New System.Drawing.Size(137, 403)
        Me.tabAreaMarket.TabIndex = 4
        Me.tabAreaMarket.Text = "Area and Market Data"
        '
        'tabFinancialAnalysis
        '
        Me.tabFinancialAnalysis.Location = New System.Drawing.Point(4, 22)
        Me.tabFinancialAnalysis.Name = "tabFinancialAnalysis"
        Me.tabFinancialAnalysis.Size = New System.Drawing.Size(137, 403)
        Me.tabFinancialAnalysis.TabIndex = 5
        Me.tabFinancialAnalysis.Text = "Financial Analysis"
        '
        'tabDeveloperInformation
        '
        Me.tabDeveloperInformation.Location = New System.Drawing.Point(4, 22)
        Me.tabDeveloperInformation.Name = "tabDeveloperInformation"
        Me.tabDeveloperInformation.Size = New System.Drawing.Size(137, 403)
        Me.tabDeveloperInformation.TabIndex = 6
        Me.tabDeveloperInformation.Text = "Developer Information"
        '
        'tabAppendencies
        '
        Me.tabAppendencies.Location = New System.Drawing.Point(4, 22)
        Me.tabAppendencies.Name = "tabAppendencies"
        Me.tabAppendencies.Size = New System.Drawing.Size(137, 403)
        Me.tabAppendencies.TabIndex = 7
        Me.tabAppendencies.Text = "Appendencies"
        '
        'Steering
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pnlTabSelect, Me.Splitter2, Me.Panel2, Me.Splitter1, Me.Panel1})
        Me.Name = "Steering"
        Me.Size = New System.Drawing.Size(288, 476)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pnlTabSelect.ResumeLayout(False)
        Me.tabNavigator.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
