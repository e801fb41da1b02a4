' Editing panel for a physical situation, built on the base situation panel. It places a
' body-parts panel at x=520 and shows an extended panel beneath it only when GlobalData.qec is
' set. It also adds an AFS button that switches the owning form into AFS mode. The afs flag keeps
' the "both" button disabled. setSize and setExpertMode both re-run the layout, and setExpertMode
' also removes the extended panel for any mode other than 1.
Option Strict On
Imports System.Drawing
Imports System.Windows.Forms

Public Class PhysicalSituationPanel
    Inherits SituationPanel

    Private scaleForm As ScaleForm
    Private expertMode As Integer
    Private afs As Boolean
    Private hasbody As Boolean
    Friend WithEvents afsButton As System.Windows.Forms.Button
    Friend WithEvents extendedPanel As ExtendedPanel
    Friend WithEvents bodypartsPanel As BodypartsPanel

    Private tt1 As New ToolTip

    Public Sub New(ByVal isNew As Boolean, ByRef form As GartedorForm, ByVal pos As String, ByVal size As Drawing.Size, ByVal tempSit As Situation, ByVal isBoth As Boolean, ByVal afs As Boolean, ByVal hasbody As Boolean)
        MyBase.New(isNew, form, pos, size, tempSit, isBoth)
        ' Both child panels must exist before setSizesAndLocations runs below, because the
        ' override positions them.
        extendedPanel = New ExtendedPanel(CType(tempSit, PhysicalSituation))
        bodypartsPanel = New BodypartsPanel(form, isNew, tempSit)
        Me.afs = afs
        Me.hasbody = hasbody

        If Not hasbody Then
            bodypartsPanel.Visible = False
        End If

        initAfsButton()

        setSizesAndLocations()

        Me.Controls.Add(bodypartsPanel)
        setText()

        Me.form = form

        If Me.afs Then
            Me.bothButton.Enabled = False
        End If
    End Sub

    Private Sub initAfsButton()
        afsButton = New System.Windows.Forms.Button
        afsButton.BackColor = System.Drawing.SystemColors.Window
        Me.Controls.Add(Me.afsButton)
        ' The icon is loaded from the file path in GlobalData.afsIcon, and visibility follows the
        ' global GlobalData.afs rather than this instance's afs field.
        afsButton.Image = System.Drawing.Image.FromFile(GlobalData.afsIcon)

        If GlobalData.afs Then
            Me.afsButton.Visible = True
        Else
            Me.afsButton.Visible = False
        End If

    End Sub

    Public Sub setExpertMode(ByVal mode As Integer)
        Me.expertMode = mode
        setSizesAndLocations()
        bodypartsPanel.setSizesAndLocations()
        ' setSizesAndLocations, called just above, re-adds extendedPanel when qec is set, so this
        ' removal must come after it to keep the panel hidden outside mode 1.
        If mode <> 1 Then
            Me.Controls.Remove(extendedPanel)
        End If
    End Sub

    Protected Overrides Sub setSizesAndLocations()
        MyBase.setSizesAndLocations()

        ' With qec, the body-parts panel shrinks to 377 px high and the extended panel sits
        ' directly below it, 5 px further right, for example at (525, 377).
        If GlobalData.qec Then
            bodypartsPanel.Location = New Point(520, 0)
            bodypartsPanel.Size = New Size(315, 377)
            Me.Controls.Add(extendedPanel)
            extendedPanel.Location = New Point(bodypartsPanel.Location.X + 5, bodypartsPanel.Location.Y + bodypartsPanel.Size.Height)
        Else
            bodypartsPanel.Location = New Point(520, 0)
            bodypartsPanel.Size = New Size(320, 612)
        End If
        bodypartsPanel.setSizesAndLocations()


        afsButton.Size = New Size(25, 25)
        afsButton.Location = New Point(485, 560)

    End Sub

    Public Overrides Sub setText()
        MyBase.setText()
        Me.bothButton.Text = Text_.psychosocialAsWell
        Me.extendedPanel.setText()
        bodypartsPanel.setText()

        Me.tt1.SetToolTip(Me.afsButton, "AFS")

    End Sub

    Public Overrides Sub setSize(ByVal size As Size)
        MyBase.setSize(size)
        ' Layout goes through setExpertMode so that the extended-panel rule is applied again after
        ' the base class resizes.
        setExpertMode(expertMode)
    End Sub

    Public Overrides Sub workMomentComboBoxTextChanged()
        If Me.workMomentComboBox.Text <> "" Then
            Me.okButton.Enabled = True
            ' In AFS mode the both button is never re-enabled here, matching the constructor's
            ' disabling.
            If Not afs Then

                Me.bothButton.Enabled = True
            End If

        Else
            Me.okButton.Enabled = False
            Me.bothButton.Enabled = False
        End If

        ' The typed name is copied into tempSit only while the base class's isInit flag is set.
        If isInit Then
            Me.tempSit.setName(Me.workMomentComboBox.Text)
        End If
    End Sub

    Private Sub afsButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles afsButton.Click
        ' hasbody is passed on so the form knows whether this situation has a body-parts part.
        form.setAfsMode(True, hasbody)

    End Sub
End Class
