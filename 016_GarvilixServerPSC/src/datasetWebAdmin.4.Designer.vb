Partial Public Class datasetWebAdmin
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MSP_WEB_ADMINRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_PUBDOCS_STS_SERVER_ID_P2002() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_PUBDOCS_STS_SERVER_ID_P2002Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_PUBDOCS_STS_SERVER_ID_P2002' in table 'MSP_WEB_ADMIN' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_PUBDOCS_STS_SERVER_ID_P2002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_PUBDOCS_STS_SERVER_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_PUBDOCS_STS_SERVER_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_PUBDOCS_STS_SERVER_ID' in table 'MSP_WEB_ADMIN' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_PUBDOCS_STS_SERVER_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_ENABLE_ENTERPRISE() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_ENABLE_ENTERPRISEColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_ENABLE_ENTERPRISE' in table 'MSP_WEB_ADMIN' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_ENABLE_ENTERPRISEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_DISPLAY_MASTER_IN_ENTERPRISE() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_DISPLAY_MASTER_IN_ENTERPRISEColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_DISPLAY_MASTER_IN_ENTERPRISE' in table 'MSP_WEB_ADMIN'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_DISPLAY_MASTER_IN_ENTERPRISEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_ALLOW_LOCAL_BASE_CALS_IN_ENTERPRISE() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_ALLOW_LOCAL_BASE_CALS_IN_ENTERPRISEColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_ALLOW_LOCAL_BASE_CALS_IN_ENTERPRISE' in table 'MSP_WEB_"& _ 
                            "ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_ALLOW_LOCAL_BASE_CALS_IN_ENTERPRISEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_NPE_LAST_RUN() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_NPE_LAST_RUNColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_NPE_LAST_RUN' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_NPE_LAST_RUNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_NPE_NEXT_RUN() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_NPE_NEXT_RUNColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_NPE_NEXT_RUN' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_NPE_NEXT_RUNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_NPE_SCHEDULED_TIME() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_NPE_SCHEDULED_TIMEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_NPE_SCHEDULED_TIME' in table 'MSP_WEB_ADMIN' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_NPE_SCHEDULED_TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_PUBDOCS_STS_SUBWEB_NAME_P2002() As String
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_PUBDOCS_STS_SUBWEB_NAME_P2002Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_PUBDOCS_STS_SUBWEB_NAME_P2002' in table 'MSP_WEB_ADMIN"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_PUBDOCS_STS_SUBWEB_NAME_P2002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_PUBDOCS_STS_SUBWEB_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_PUBDOCS_STS_SUBWEB_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_PUBDOCS_STS_SUBWEB_NAME' in table 'MSP_WEB_ADMIN' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_PUBDOCS_STS_SUBWEB_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_ENFORCE_CURRENCY() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_ENFORCE_CURRENCYColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_ENFORCE_CURRENCY' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_ENFORCE_CURRENCYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_LAST_STS_ADMIN_SYNCH_TIME() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_LAST_STS_ADMIN_SYNCH_TIMEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_LAST_STS_ADMIN_SYNCH_TIME' in table 'MSP_WEB_ADMIN' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_LAST_STS_ADMIN_SYNCH_TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_SMTP_SERVER_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_SMTP_SERVER_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_SMTP_SERVER_NAME' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_SMTP_SERVER_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_SMTP_SERVER_PORT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_SMTP_SERVER_PORTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_SMTP_SERVER_PORT' in table 'MSP_WEB_ADMIN' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_SMTP_SERVER_PORTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_INTRANET_SERVER_URL() As String
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_INTRANET_SERVER_URLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_INTRANET_SERVER_URL' in table 'MSP_WEB_ADMIN' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_INTRANET_SERVER_URLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_EXTRANET_SERVER_URL() As String
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_EXTRANET_SERVER_URLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_EXTRANET_SERVER_URL' in table 'MSP_WEB_ADMIN' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_EXTRANET_SERVER_URLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_ONLY_PRO_PUBLISH() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_ONLY_PRO_PUBLISHColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_ONLY_PRO_PUBLISH' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_ONLY_PRO_PUBLISHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_PROTECT_ACTUALS() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_PROTECT_ACTUALSColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_PROTECT_ACTUALS' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_PROTECT_ACTUALSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_STS_TEMPLATE_LCID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_TEMPLATE_LCIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_STS_TEMPLATE_LCID' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_TEMPLATE_LCIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_STS_TEMPLATE_ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_TEMPLATE_IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_STS_TEMPLATE_ID' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_TEMPLATE_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_STS_PRIMARY_OWNER_EMAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_PRIMARY_OWNER_EMAILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_STS_PRIMARY_OWNER_EMAIL' in table 'MSP_WEB_ADMIN' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_PRIMARY_OWNER_EMAILColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_STS_SECONDARY_OWNER_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_SECONDARY_OWNER_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_STS_SECONDARY_OWNER_NAME' in table 'MSP_WEB_ADMIN' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_SECONDARY_OWNER_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_STS_SECONDARY_OWNER_EMAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_SECONDARY_OWNER_EMAILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_STS_SECONDARY_OWNER_EMAIL' in table 'MSP_WEB_ADMIN' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_SECONDARY_OWNER_EMAILColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_STS_PORTAL_URL() As String
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_PORTAL_URLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_STS_PORTAL_URL' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_PORTAL_URLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_STS_PORTAL_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_PORTAL_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_STS_PORTAL_NAME' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_STS_PORTAL_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_BUILD_TEAM_BY_RBS() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_BUILD_TEAM_BY_RBSColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_BUILD_TEAM_BY_RBS' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_BUILD_TEAM_BY_RBSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_VERSION_MAJOR() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_VERSION_MAJORColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_VERSION_MAJOR' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_VERSION_MAJORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_VERSION_MINOR() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_VERSION_MINORColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_VERSION_MINOR' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_VERSION_MINORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_VERSION_BUILD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_VERSION_BUILDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_VERSION_BUILD' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_VERSION_BUILDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WADMIN_VERSION_REVISION() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMSP_WEB_ADMIN.WADMIN_VERSION_REVISIONColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WADMIN_VERSION_REVISION' in table 'MSP_WEB_ADMIN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMSP_WEB_ADMIN.WADMIN_VERSION_REVISIONColumn) = value
            End Set
        End Property
    End Class
    
End Class
