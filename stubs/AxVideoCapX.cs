// Stand-in for the AxVideoCapX ActiveX wrapper and the video-capture control behind it (a
// camera, a VCR deck and a film player with their renderer, none of which can be had here).
// A plain WinForms control with only the members the program calls. Film files are real:
// ffprobe gives the length and ffmpeg the frame at the player's position, which runs on a
// clock while the player is started. The camera has no device: its frames are blank and its
// timecode is a clock since it was connected, as hex digits hhmmssff. A capture is written
// to seq.avi with ffmpeg. Like the control, it takes the focus when clicked, and the left and
// right arrow keys as its own input keys, so they reach the form's key preview.
using System;
using System.Diagnostics;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Windows.Forms;

namespace AxVIDEOCAPXLib
{
    public class AxVideoCapX : Control, System.ComponentModel.ISupportInitialize
    {
        private string file;
        private int lengthMS;
        private double startPos;
        private DateTime startedAt;
        private bool playing;
        private DateTime connectedAt;
        private bool connected;
        private Size format = new Size(640, 480);
        private readonly Timer repaint = new Timer { Interval = 500 };
        private Image shown;
        private int shownPos = -1;

        public AxVideoCapX()
        {
            BackColor = Color.Black;
            repaint.Tick += (s, e) => Invalidate();
        }

        public void BeginInit() { }
        public void EndInit() { }

        public bool Preview { get; set; }
        public bool UseDeinterlace { get; set; }
        public int ColorFormat { get; set; }
        public int VCRMode { get; private set; }
        public AxHost.State OcxState { get; set; }

        public bool Connected
        {
            get { return connected; }
            set
            {
                connected = value;
                connectedAt = DateTime.Now;
                Invalidate();
            }
        }

        public bool SetVideoFormat(int width, int height)
        {
            if (width <= 0 || height <= 0)
                return false;
            format = new Size(width, height);
            return true;
        }

        /// <summary>The deck's mode (play, pause, wind, step, record); the camera has no deck.</summary>
        public int VCRSetMode(int mode)
        {
            VCRMode = mode;
            return 1;
        }

        /// <summary>Records to seq.avi at once: 2.4 s of the film from the player's position, or a blank clip from the camera.</summary>
        public bool StartCapture()
        {
            string input = file == null ? "-f lavfi -i color=black:s=" + format.Width + "x" + format.Height
                : "-ss " + (PlayerGetPos() / 1000.0).ToString(CultureInfo.InvariantCulture) + " -i \"" + file + "\"";
            Run("ffmpeg", "-y -v error " + input + " -t 2.4 -an seq.avi");
            return File.Exists("seq.avi");
        }

        public bool StopCapture()
        {
            return true;
        }

        /// <summary>Time since the camera was connected, each pair of hex digits a decimal field.</summary>
        public int GetTimecode()
        {
            if (!connected)
                return 0;
            TimeSpan t = DateTime.Now - connectedAt;
            int frames = t.Milliseconds * 25 / 1000;
            string digits = string.Format("{0:00}{1:00}{2:00}{3:00}", (int)t.TotalHours % 100, t.Minutes, t.Seconds, frames);
            return int.Parse(digits, NumberStyles.HexNumber);
        }

        public int PlayerOpen(string filename)
        {
            string probe = Run("ffprobe", "-v error -show_entries format=duration -of csv=p=0 \"" + filename + "\"").Trim();
            double seconds;
            if (!double.TryParse(probe, NumberStyles.Float, CultureInfo.InvariantCulture, out seconds))
                return 0;
            file = filename;
            lengthMS = (int)(seconds * 1000);
            startPos = 0;
            playing = false;
            shownPos = -1;
            Invalidate();
            return 1;
        }

        public int PlayerClose()
        {
            PlayerStop();
            file = null;
            lengthMS = 0;
            startPos = 0;
            Invalidate();
            return 1;
        }

        public int PlayerStart()
        {
            if (file == null)
                return 0;
            startPos = PlayerGetPos();
            startedAt = DateTime.Now;
            playing = true;
            repaint.Start();
            return 1;
        }

        public int PlayerStop()
        {
            startPos = PlayerGetPos();
            playing = false;
            repaint.Stop();
            Invalidate();
            return 1;
        }

        public int PlayerGetPos()
        {
            double pos = startPos;
            if (playing)
                pos += (DateTime.Now - startedAt).TotalMilliseconds;
            return (int)Math.Max(0, Math.Min(pos, lengthMS));
        }

        public int PlayerSetPos(double posMS)
        {
            startPos = Math.Max(0, Math.Min(posMS, lengthMS));
            startedAt = DateTime.Now;
            Invalidate();
            return 1;
        }

        public int PlayerGetLenMS()
        {
            return lengthMS;
        }

        /// <summary>The film's frame at the player's position, or a blank camera frame.</summary>
        public Image GrabFrame()
        {
            if (file == null)
                return new Bitmap(format.Width, format.Height);
            string still = Path.Combine(Path.GetTempPath(), "videocap-" + Process.GetCurrentProcess().Id + ".png");
            double seconds = PlayerGetPos() / 1000.0;
            Run("ffmpeg", "-y -v error -ss " + seconds.ToString(CultureInfo.InvariantCulture) + " -i \"" + file + "\" -frames:v 1 \"" + still + "\"");
            if (!File.Exists(still))
                return new Bitmap(format.Width, format.Height);
            using (Image read = Image.FromFile(still))
            {
                Image frame = new Bitmap(read);
                File.Delete(still);
                return frame;
            }
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            Focus();
            base.OnMouseDown(e);
        }

        protected override bool IsInputKey(Keys keyData)
        {
            return keyData == Keys.Left || keyData == Keys.Right || base.IsInputKey(keyData);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (file == null)
                return;
            int pos = PlayerGetPos();
            if (pos != shownPos)
            {
                if (shown != null)
                    shown.Dispose();
                shown = GrabFrame();
                shownPos = pos;
            }
            e.Graphics.DrawImage(shown, ClientRectangle);
        }

        private static string Run(string program, string arguments)
        {
            ProcessStartInfo info = new ProcessStartInfo(program, arguments);
            info.UseShellExecute = false;
            info.RedirectStandardOutput = true;
            info.RedirectStandardError = true;
            try
            {
                using (Process p = Process.Start(info))
                {
                    string output = p.StandardOutput.ReadToEnd();
                    p.StandardError.ReadToEnd();
                    p.WaitForExit();
                    return output;
                }
            }
            catch (System.ComponentModel.Win32Exception)
            {
                return "";
            }
        }
    }
}
