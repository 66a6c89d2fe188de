This file marks the path of the precompiled Assessment View page (ASP.passessment_assessmentsearch_aspx in bin/App.dll).
