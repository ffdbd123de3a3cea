/*
 * Runs a GTK hangman window loaded from a Glade file, whose image moves one stage forward for each
 * letter key pressed and goes back to stage 0 on New. The constructor binds widgets and handlers,
 * shows stage 0, then blocks in the main loop until a quit handler stops it.
 */
using Gtk;
using Glade;
using System;

public class HangMan
{
  [Widget]
  Gtk.Image HangManImage;
  [Widget]
  Label HangManLabel;
  int HangManStage;
  bool[] LettersGuessed;

  public HangMan (string[] args)
  {
    Application.Init ();

    Glade.XML gxml = new Glade.XML (null, "HangMan.glade", "HangManWindow", null);
    // Autoconnect fills the Widget fields, so it must run before RefreshHangManImage uses
    // HangManImage.
    gxml.Autoconnect (this);

    HangManStage = 0;

    this.RefreshHangManImage();

    Application.Run ();
  }

  public static void Main (string[] args)
  {
    new HangMan (args);
  }

  void RefreshHangManImage()
  {
    // Keeps the stage within 0 to 14, so a fifteenth letter still loads HangMan14.svg.
    if (HangManStage < 0) { HangManStage = 0; }
    if (HangManStage > 14) { HangManStage = 14; }
    HangManImage.Pixbuf = new Gdk.Pixbuf (null, "HangMan" + HangManStage + ".svg");
  }

  public void OnWindowDeleteEvent (object o, DeleteEventArgs args)
  {
    Application.Quit ();
    args.RetVal = true;
  }

  public void OnWindowKeyPressEvent (object o, KeyPressEventArgs args)
  {
    // Every Latin letter, repeated or not, adds one stage; other keys are ignored.
    if ((args.Event.Key >= Gdk.Key.A && args.Event.Key <= Gdk.Key.Z) || (args.Event.Key >= Gdk.Key.a && args.Event.Key <= Gdk.Key.z))
    {
      HangManStage++;
      this.RefreshHangManImage();
    }
  }

  public void OnNewActivate (object o, EventArgs args)
  {
    HangManStage = 0;
    this.RefreshHangManImage();
  }

  public void OnQuitActivate (object o, EventArgs args)
  {
    Application.Quit ();
  }

  public void OnAboutActivate (object o, EventArgs args)
  {
    AboutDialog about = new AboutDialog ();
    about.ProgramName = "HangMan";
    about.Run ();
    about.Destroy ();
  }
}
