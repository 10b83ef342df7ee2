Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs every test on one thread, as the program runs: My.Forms keeps its default instances per
''' thread, and Windows Forms wants its windows on one thread. Message boxes are closed by a timer
''' on that thread, which records their titles and answers them with Reponse.
''' </summary>
Public Module Outils
    Private ReadOnly travaux As New BlockingCollection(Of Action)
    Private fil As Thread
    Private veilleur As Windows.Forms.Timer
    Public ReadOnly Boites As New List(Of String)
    Public Reponse As DialogResult

    Public Sub SurLeFil(corps As Action)
        SyncLock travaux
            If fil Is Nothing Then
                fil = New Thread(Sub()
                                     For Each travail In travaux.GetConsumingEnumerable()
                                         travail()
                                     Next
                                 End Sub)
                fil.IsBackground = True
                fil.SetApartmentState(ApartmentState.STA)
                fil.Start()
            End If
        End SyncLock
        Dim erreur As Exception = Nothing
        Using fini As New ManualResetEventSlim()
            travaux.Add(Sub()
                            Try
                                corps()
                            Catch ex As Exception
                                erreur = ex
                            Finally
                                fini.Set()
                            End Try
                        End Sub)
            fini.Wait()
        End Using
        If erreur IsNot Nothing Then ExceptionDispatchInfo.Capture(erreur).Throw()
    End Sub

    ''' <summary>Starts the program's main form as My.Forms creates it, with its data in dossier.</summary>
    Public Function Ouvrir(Optional dossier As String = Nothing) As Global.SelneLio.Form1
        For Each fenetre In Application.OpenForms.Cast(Of Form)().ToList()
            fenetre.Dispose()
        Next
        Global.SelneLio.My.MyProject.Forms.Form1 = Nothing
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", If(dossier, NouveauDossier()))
        Boites.Clear()
        Reponse = DialogResult.Yes
        If veilleur Is Nothing Then
            veilleur = New Windows.Forms.Timer With {.Interval = 50}
            AddHandler veilleur.Tick, Sub()
                                          For Each boite In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                              Boites.Add(boite.Text)
                                              boite.DialogResult = Reponse
                                          Next
                                      End Sub
            veilleur.Start()
        End If
        Dim principale = Global.SelneLio.My.MyProject.Forms.Form1
        principale.Show()
        Return principale
    End Function

    Public Function NouveauDossier() As String
        Return IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "selnelio-" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    ''' <summary>Lets the program's timers run until condition holds; False after the delay.</summary>
    Public Function Attendre(condition As Func(Of Boolean), Optional secondes As Double = 5) As Boolean
        Dim fin = Date.Now.AddSeconds(secondes)
        Do Until condition()
            If Date.Now > fin Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>Raises a control's protected On... method, as a key press or a click on it does.</summary>
    Public Sub Declencher(controle As Control, methode As String, args As EventArgs)
        GetType(Control).GetMethod(methode, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(controle, {args})
    End Sub

    ''' <summary>Fills the alert form and clicks "Ajouter alerte".</summary>
    Public Sub Ajouter(f As Global.SelneLio.Form1, quand As Date, message As String)
        f.TabControl1.SelectedIndex = 0
        f.DTP_date.Value = quand.Date
        f.DTP_heure.Value = quand
        f.TB_Message.Text = message
        f.BT_Add_Alert.PerformClick()
    End Sub

    ''' <summary>Runs sql on the program's database in dossier, as another program sharing the file would.</summary>
    Public Sub Base(dossier As String, sql As String)
        Using connexion As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & IO.Path.Combine(dossier, "SelneLio", "alertes.mdb"))
            connexion.Open()
            Using commande = connexion.CreateCommand()
                commande.CommandText = sql
                commande.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Function Popups() As List(Of Global.SelneLio.notif)
        Return Application.OpenForms.OfType(Of Global.SelneLio.notif)().ToList()
    End Function
End Module
