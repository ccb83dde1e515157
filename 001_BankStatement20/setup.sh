#!/bin/bash
# The installer's step: makes Bankstatement.mdb in the program's folder (given as $1) from
# Schema.sql, with the one TrialVers345 row whose Installed is today (M/d/yyyy, as the program
# writes and compares it). An existing database is left as it is.
set -e
dir="$1"
db="$dir/Bankstatement.mdb"
[ -e "$db" ] && exit 0
today=$(date +%-m/%-d/%Y)
{ cat "$(dirname "$0")/src/Schema.sql"
  echo "INSERT INTO [TrialVers345] ([Expired], [Installed], [LastOpen]) VALUES (0, '$today', '$today');"
} | sqlite3 "$db"
echo "Made $db (trial installed $today)"
