' Prepares the program at startup by making sure LOG.txt exists beside the executable and building
' a SQL Server connection string from Linq.Dat when that file is present. It then hands paths,
' data-context names and that connection string to the data, business and loader layers, and
' registers skins. Any failure in the outer block is shown in a message box, and the rest of the
' setup is skipped.
Namespace My
    Partial Friend Class MyApplication
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Try
                Try
                    ' A missing log file is created holding "0". If writing fails, the user sees a
                    ' critical message with the exception text, and End stops the program at once.
                    If Not System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\LOG.txt") Then
                        My.Computer.FileSystem.WriteAllText(System.Windows.Forms.Application.StartupPath & "\LOG.txt", "0", False)
                    End If
                Catch ex As Exception
                    MsgBox("کاربر گرامی مجوز به پوشه برنامه کاربری ویندوز شما ندارد لطفا خطای زیر را به مدیر سیستم داده شود" & vbCrLf & ex.Message & vbCrLf & "راه حل پیشنهادی دادن مجوز رایت به پوشه به اکانت کاربر جاری توسط ادمین سیستم", MsgBoxStyle.Critical, "LOG File")
                    End
                End Try
                Dim connectionFilePath As String = Application.Info.DirectoryPath & "\Linq.Dat"
                ' Without Linq.Dat, the connection configuration is left untouched here.
                If System.IO.File.Exists(connectionFilePath) Then
                    Dim SavedConnData As String
                    ' Line feeds are dropped: the values are split at the carriage return only.
                    SavedConnData = My.Computer.FileSystem.ReadAllText(connectionFilePath).Replace(vbLf, "")
                    Dim ConnectionStringBuilder As New System.Data.SqlClient.SqlConnectionStringBuilder
                    ' Linq.Dat holds four lines in order: server, database, user ID and password.
                    ' For "srv", "ESIDB", "sa" and "pw" on separate lines, indexes 0 to 3 give
                    ' those values. A file with fewer than four lines makes an index fail, which
                    ' the outer Catch reports, skipping all later setup.
                    ConnectionStringBuilder.DataSource = SavedConnData.Split(vbCrLf)(0)
                    ConnectionStringBuilder.InitialCatalog = SavedConnData.Split(vbCrLf)(1)
                    ConnectionStringBuilder.UserID = SavedConnData.Split(vbCrLf)(2)
                    ConnectionStringBuilder.Password = SavedConnData.Split(vbCrLf)(3)
                    ' Quotes the builder may add around values are kept.
                    DataAccessLayer.ConnectionStringConfiguration.ConnectionString = ConnectionStringBuilder.ConnectionString
                End If
                BussinessLayer.GeneralObject.Path = System.Windows.Forms.Application.StartupPath
                DataAccessLayer.Common.PathDll = System.Windows.Forms.Application.StartupPath
                DataAccessLayer.Common.DataContextName = "DataModelDataContext"
                DataAccessLayer.Common.DataBaseName = "ESIDB"
                BussinessLayer.GeneralObject.DataContextName = "DataModelDataContext"
                Try
                    BussinessLayer.GeneralObject.XmlPath = System.Windows.Forms.Application.StartupPath & "\SerializedObjects"
                    ' Runs after the file is read, so the data layer and loader receive the
                    ' connection string just built. Errors in these three assignments are ignored.
                    DataAccessLayer.Common.ConnectionString = DataAccessLayer.ConnectionStringConfiguration.ConnectionString
                    UISelnoFenLoader.GeneralObject.ConnectionString = DataAccessLayer.Common.ConnectionString
                Catch ex As Exception
                End Try
                DevExpress.UserSkins.BonusSkins.Register()
                DevExpress.UserSkins.OfficeSkins.Register()
                System.Windows.Forms.Application.EnableVisualStyles()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "MyApplication_Startup")
            End Try
        End Sub

        ''' <summary>
        ''' The inner Try stops a failure while showing the message from escaping the handler.
        ''' </summary>
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Try
                ' Handling the event hides the framework's own error dialog, so the error is shown
                ' here before the program closes.
                MsgBox(e.Exception.Message, MsgBoxStyle.Critical, "MyApplication_UnhandledException")
            Catch ex As Exception
            End Try
        End Sub
    End Class
End Namespace
