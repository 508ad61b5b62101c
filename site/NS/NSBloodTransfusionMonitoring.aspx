This marker stands for the page compiled into bin/App.dll (see bin/NSBloodTransfusionMonitoring.compiled).
