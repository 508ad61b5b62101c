This marker stands for the sign-in stand-in compiled into bin/App.dll (see bin/SignIn.compiled).
