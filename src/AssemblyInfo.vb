' テストプロジェクトからモジュールと画面のコントロールを使う
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("EPDWAP.Tests")>
