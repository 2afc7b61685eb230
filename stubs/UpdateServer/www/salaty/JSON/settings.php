{"Settings":[{"DwnLnk":"www.appmaker.example/salaty/download/salaty-setup.exe"},{"Msg":"Salaty"},{"Ver":"2.0.0.0"}]}
