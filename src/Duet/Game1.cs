/*
 * Runs the game's front end on a fixed 480x800 portrait screen: a logo splash, an intro in which
 * two coloured dots shrink and begin to orbit, the start menu, a sliding level-select panel, a
 * sliding settings panel and a how-to-play screen, before it hands play to the Level component.
 * Update and Draw both switch on currentGameState. Update moves sprites, reads touches and the
 * Back button and changes state, while Draw renders that state and also advances several fade,
 * message and help counters. Each frame PlayerAnimation and blueDottPositionUpdate place the dots
 * from shared angle, radius and size fields, and each menu adds its own slide offset on top.
 * Sound, animation and unlocked-level values are read from isolated storage at load, and the first
 * two are written back when settings close.
 */
using System;
using System.IO;
using System.Linq;
using System.Collections.Generic;
using Microsoft.Xna.Framework;
using Microsoft.Xna.Framework.Audio;
using Microsoft.Xna.Framework.Graphics;
using Microsoft.Xna.Framework.Input;
using Microsoft.Xna.Framework.Input.Touch;
using Microsoft.Xna.Framework.Media;
using Microsoft.Xna.Framework.GamerServices;
using System.IO.IsolatedStorage;
using Microsoft.Phone.Tasks;

namespace Duet {

    /// <summary>
    /// As a Game subclass, the framework calls Initialize, which runs LoadContent, and then calls
    /// Update and Draw every frame; fields below carry menu state between those calls.
    /// </summary>
    public class Game1 : Microsoft.Xna.Framework.Game {
        /// <summary>
        /// Intro credit lines. Draw fades them in and out together and blanks each entry once the
        /// shared fade counter drops below 1.
        /// </summary>
        private List<string> Message = new List<string>();
        private Color MessageColor = new Color();
        /// <summary>
        /// Text alpha for the intro lines. Draw moves it once per message per frame, so with four
        /// messages it changes by 4 per frame, up to 550 and then back down; while it is under 100
        /// it also lets fadeCounter fall.
        /// </summary>
        private int MessageColorCounter;
        /// <summary>
        /// False while the intro text fades in; set to true when MessageColorCounter reaches
        /// exactly 550, after which the counter only falls.
        /// </summary>
        private bool MessageInOut;
        /// <summary>
        /// Starts at 255 and is lowered by Draw. Below 200 the dots start orbiting; once negative,
        /// its negation is the menu image alpha, so the menu appears as it goes from 0 down to
        /// -255.
        /// </summary>
        private int fadeCounter = 255;
        /// <summary>
        /// Passed negated to the animated background's Draw. It starts at 255 and falls with
        /// fadeCounter in the intro; in game BGFadeout raises it and BGFadein lowers it in steps of
        /// 10.
        /// </summary>
        private int BGFadeCounter = 255;
        /// <summary>
        /// Drawn with fadeCounter as its fade value and moved with the blue dot; its scale is also
        /// used to centre both dots during the intro shrink.
        /// </summary>
        private AutomatedSprite WhiteFade;
        GraphicsDeviceManager graphics;
        SpriteBatch spriteBatch;
        /// <summary>
        /// Draw counts it from 0 to 101 while the logo shows; after that Update counts it on to 601
        /// before any menu touch is accepted, so the menu ignores taps for 500 updates after the
        /// splash.
        /// </summary>
        int loadingTime;
        /// <summary>
        /// Set by BGFadeout/BGFadein and cleared by the InGame case of Update once BGFadeCounter
        /// passes its limit.
        /// </summary>
        private bool bgfadeout;
        private bool bgfadein;
        /// <summary>
        /// Blue dot angle in degrees. Red starts at 90 and blue at -90, 180 apart, so the dots
        /// always sit on opposite sides of the circle; both fall by RotateAngle per orbit step.
        /// </summary>
        private float angle = -90f;
        private float redangle = 90f;
        /// <summary>
        /// Intro text scale; after fontScaleTime passes 150 it falls by 0.009 each Start update.
        /// </summary>
        private float fontScale = 1f;
        private AutomatedSprite playerRed;
        private AutomatedSprite playerBlue;
        private AutomatedSprite CircleBG;
        /// <summary>
        /// Degrees each dot moves per PlayerAnimation call: 3 in the menus, 5 once the new-game
        /// animation has started.
        /// </summary>
        private float RotateAngle;
        /// <summary>
        /// Scaled width of the red dot, recomputed by PlayerAnimation and shared with
        /// blueDottPositionUpdate to centre the orbit.
        /// </summary>
        private float size;
        /// <summary>
        /// Orbit radius in pixels; it grows by 1 per Start update from 0 to 120 once fadeCounter is
        /// under 200.
        /// </summary>
        private float radius;
        /// <summary>
        /// Milliseconds gathered since the last intro shrink step; a step runs once it exceeds 15.
        /// </summary>
        private int LastTime;
        /// <summary>
        /// Counts Start updates; the intro text begins to shrink after 150.
        /// </summary>
        private int fontScaleTime;
        TouchCollection touchCollection;
        SpriteFont LogoFont;
        SpriteFont syribexFont;
        /// <summary>
        /// Trails for the two dots; every state that shows the dots moves each emitter to its dot
        /// before updating it.
        /// </summary>
        private ParticleEngine particleEngineRed;
        private ParticleEngine particleEngineBlue;
        /// <summary>
        /// AnimatedBG and RotationOrigin are indexed together by SelectedBG, so their entries must
        /// stay in the same order.
        /// </summary>
        private List<AutomatedSprite> AnimatedBG = new List<AutomatedSprite>();
        private List<Vector2> RotationOrigin = new List<Vector2>();
        /// <summary>
        /// Index into AnimatedBG and RotationOrigin, kept in 0..5 by ChangeBG.
        /// </summary>
        private int SelectedBG = 2;
        /// <summary>
        /// Button artwork for the level grid; built in the same row order as LevelsBTNList, so
        /// index i in both is level i.
        /// </summary>
        private List<AutomatedSprite> LevelBTNBGLayer = new List<AutomatedSprite>();
        /// <summary>
        /// Touch areas for the level buttons in screen coordinates; they are shifted by the same
        /// slide and scroll amounts as the artwork so taps line up with what is drawn.
        /// </summary>
        private List<Rectangle> LevelsBTNList = new List<Rectangle>();
        /// <summary>
        /// Screen the front end is on. Draw has cases only for Help, Start, LevelSelect and
        /// Settings; in any other state only the animated background is drawn here and the Level
        /// component draws itself through base.Draw.
        /// </summary>
        public enum GameState {
            Start,
            GameOver,
            About,
            Exit,
            InGame,
            LevelSelect,
            Settings,
            Help
        }; public GameState currentGameState = GameState.Start;
        Texture2D menuimage;
        Texture2D Logo;
        /// <summary>
        /// Shared update counter, advanced once per update while InGame.
        /// </summary>
        public static int time;
        public Level levels;
        /// <summary>
        /// Highest unlocked level index, read from CurrentLevel.save. UpdateLevelsList unlocks
        /// 0..CurrentLevel and level select only accepts taps on those buttons.
        /// </summary>
        public static int CurrentLevel;
        AutomatedSprite LevelBlackLayer;
        AutomatedSprite LevelBTNInterface;
        Texture2D LevelBTNLockedTexture;
        Texture2D LevelBTNUnlockedTexture;
        Texture2D CurrentLevelBTNTexture;
        /// <summary>
        /// Up and Down give the level list's scroll direction; a vertical drag sets one and clears
        /// the other, and each is cleared when easeMotion runs out.
        /// </summary>
        private bool Up;
        private bool Down;
        /// <summary>
        /// Scroll speed in pixels per update. A drag sets it to 30 and each scroll step lowers it
        /// by 1 before moving, so one flick moves 29+28+...+0 = 435 pixels unless a scroll bound
        /// stops it first.
        /// </summary>
        private int easeMotion;
        /// <summary>
        /// How far the level panel has slid in, 0 to 240 in steps of 10, so a full slide takes 24
        /// updates.
        /// </summary>
        private int moveLeft;
        /// <summary>
        /// This update's change in moveLeft (10, -10 or 0). Button rectangles and art are moved
        /// relative to their current position, so they need the change rather than the total.
        /// </summary>
        private int moveLeftForReferancedValues;
        /// <summary>
        /// When true the level panel slides back out; at 0 the code goes back to Start, or into the
        /// new-game animation if EnteringGame is set.
        /// </summary>
        private bool returnToMenufromStages;
        /// <summary>
        /// Menu image alpha in level select; it starts at 255, falls by 10 per update during the
        /// new-game animation and is restored by ResetVariables.
        /// </summary>
        private int fadeCounterNewGame = 255;

        AutomatedSprite SettingsMenu;
        AutomatedSprite SoundBTN;
        AutomatedSprite AnimationBTN;
        AutomatedSprite RateBTN;
        Texture2D SoundOn;
        Texture2D SoundOff;
        Texture2D AnimationOn;
        Texture2D AnimationOff;
        /// <summary>
        /// Settings slide offset, 0 to 240 in steps of 10; added to the dots and circle and to the
        /// panel's -240 start.
        /// </summary>
        private int moveRight;
        private bool returnToMenufromSettings;
        /// <summary>
        /// Set when an unlocked level is tapped, so that once the panel has slid out the new-game
        /// animation starts instead of a return to the menu.
        /// </summary>
        private bool EnteringGame;
        /// <summary>
        /// While true the level panel stops sliding and the dots and circle drop toward the bottom
        /// right; cleared by ResetVariables.
        /// </summary>
        private bool NewGameAnimationStarted;
        /// <summary>
        /// Set once the red dot reaches the target box; the next update resets the flags and leaves
        /// level select.
        /// </summary>
        private bool NewGameAnimationCompleted;
        /// <summary>
        /// Downward offset added to the dots and circle, 5 more per update during the new-game
        /// animation.
        /// </summary>
        private int MoveDown;
        AutomatedSprite HelpAnimation;
        /// <summary>
        /// One help row per entry at 50 pixel spacing; the empty entries keep room for the hand
        /// pictures.
        /// </summary>
        private List<string> HelpMSG = new List<string>();
        Texture2D handsdown;
        Texture2D rightHand;
        Texture2D LeftHand;
        /// <summary>
        /// Counts Draw calls on the help screen and picks which hand picture to show.
        /// </summary>
        private int HowToCounter;

        /// <summary>
        /// The back buffer is fixed at 480x800 portrait, and every hard-coded coordinate and hit
        /// rectangle in this class assumes that size.
        /// </summary>
        public Game1() {
            graphics = new GraphicsDeviceManager(this);
            Content.RootDirectory = "Content";
            graphics.SynchronizeWithVerticalRetrace = false;
            graphics.SupportedOrientations = DisplayOrientation.Portrait;
            graphics.PreferredBackBufferWidth = 480;
            graphics.PreferredBackBufferHeight = 800;
            graphics.IsFullScreen = true;
            // Gestures must be enabled for ReadGesture in level select to return drags; only
            // VerticalDrag is acted on, and other queued gestures are read and dropped.
            TouchPanel.EnabledGestures = GestureType.VerticalDrag | GestureType.FreeDrag;
            // Trial state is read once here and again on the first New Game tap.
            checkIfTrial();
        }

        /// <summary>
        /// The Level component is added disabled and invisible so its Update and Draw are skipped
        /// until a menu switches it on. Adding it before base.Initialize lets the framework
        /// initialize it along with the game.
        /// </summary>
        protected override void Initialize() {
            levels = new Level(this);
            Components.Add(levels);
            levels.Enabled = false;
            levels.Visible = false;
            base.Initialize();
        }

        /// <summary>
        /// Copies Guide.IsTrialMode into GameSettings.isTrial.
        /// </summary>
        public void checkIfTrial() {
            if (Microsoft.Xna.Framework.GamerServices.Guide.IsTrialMode) {
                GameSettings.isTrial = true;
            } else {
                GameSettings.isTrial = false;
            }
        }
        /// <summary>
        /// Click played on button taps, and the sound played when the new-game animation starts.
        /// </summary>
        Microsoft.Xna.Framework.Audio.SoundEffect button; Microsoft.Xna.Framework.Audio.SoundEffect Repeat;
        /// <summary>
        /// LoadLevelsButtons must follow the load of LevelBTNLockedTexture because it builds
        /// sprites with it, and LoadSettings must come last because it sets textures on SoundBTN
        /// and AnimationBTN.
        /// </summary>
        protected override void LoadContent() {
            spriteBatch = new SpriteBatch(GraphicsDevice);

            button = Content.Load<SoundEffect>("Sounds\\Button");
            Repeat = Content.Load<SoundEffect>("Sounds\\Repeat");
            Logo = Content.Load<Texture2D>("Images\\Logo");
            menuimage = Content.Load<Texture2D>("Images\\MenuImage");

            LogoFont = Content.Load<SpriteFont>("Fonts\\LogoFont");
            syribexFont = Content.Load<SpriteFont>("Fonts\\SyribexFont");

            // Intro credit text. Draw puts the first two in LogoFont at y 310 and 440, and the
            // last two in the other font at y 370 and 400.
            Message.Add("NORTHWIND STUDIO");
            Message.Add("Presents");
            Message.Add("In association with");
            Message.Add("Jordan Reyes and Casey Morgan");



            WhiteFade = new AutomatedSprite(
               Content.Load<Texture2D>("Images\\WhiteDot"),
               new Vector2(0, 0), new Point(350, 350),
               0, new Point(1, 1), new Point(1, 1),
               new Vector2(0, 0), 0, "", 0, 50, 0);

            // Both dots start with a 350x350 frame and are scaled down in the intro until the red
            // dot's scaled width is 35 or less.
            playerRed = new AutomatedSprite(
                Content.Load<Texture2D>("Images\\RedDotLarge"),
                new Vector2(0, 0), new Point(350, 350),
                0, new Point(1, 1), new Point(1, 1),
                new Vector2(0, 0), 0, "",
                0, 50, 0);

            playerBlue = new AutomatedSprite(
                Content.Load<Texture2D>("Images\\BlueDotLarge"),
                new Vector2(0, 0), new Point(350, 350),
                0, new Point(1, 1), new Point(1, 1),
                new Vector2(0, 0), 0, "",
                0, 50, 0);

            // Home position (120, 280): Start restores it every update, and the level and settings
            // slides offset its X from 120.
            CircleBG = new AutomatedSprite(
                Content.Load<Texture2D>("Images\\CircleBG"),
                new Vector2(120, 280), new Point(245, 245),
                0, new Point(1, 1), new Point(1, 1),
                new Vector2(0, 0), "", false
                , 0, 0);


            // Both engines start with their emitter at (342, 642), the same point the new-game
            // animation drives the red dot toward.
            List<Texture2D> RedPink = new List<Texture2D>();
            List<Texture2D> BluePurble = new List<Texture2D>();
            RedPink.Add(Content.Load<Texture2D>("Images\\PinkDot"));
            BluePurble.Add(Content.Load<Texture2D>("Images\\SkyBlueDot"));
            particleEngineRed = new ParticleEngine(RedPink, new Vector2(342, 642), "Red", new Vector2(0, 0));
            particleEngineBlue = new ParticleEngine(BluePurble, new Vector2(342, 642), "Blue", new Vector2(0, 0));

            //Load Game1 Stuffs
            if (AnimatedBG.Count() < 1) {
                // The surrounding count check keeps a repeated LoadContent from adding a second
                // set of backgrounds.
                AnimatedBG.Add(new AutomatedSprite(
                    Content.Load<Texture2D>("Images\\AnimatedBG\\AnimatedBG01"),
                    new Vector2(0, 400), new Point(400, 400),
                    0, new Point(1, 1), new Point(4, 5),
                    new Vector2(0, 0), 30, "",
                    0, 3, 0));

                AnimatedBG.Add(new AutomatedSprite(
                    Content.Load<Texture2D>("Images\\AnimatedBG\\AnimatedBG02"),
                    new Vector2(240, 400), new Point(400, 400),
                    0, new Point(1, 1), new Point(4, 5),
                    new Vector2(0, 0), 30, "",
                    0, 3, 0));

                AnimatedBG.Add(new AutomatedSprite(
                    Content.Load<Texture2D>("Images\\AnimatedBG\\AnimatedBG03"),
                    new Vector2(0, 400), new Point(200, 200),
                    0, new Point(1, 1), new Point(5, 10),
                    new Vector2(0, 0), 30, "",
                    0, 8, 0));

                AnimatedBG.Add(new AutomatedSprite(
                    Content.Load<Texture2D>("Images\\AnimatedBG\\AnimatedBG04"),
                    new Vector2(240, 400), new Point(400, 400),
                    0, new Point(1, 1), new Point(5, 4),
                    new Vector2(0, 0), 30, "",
                    0, 3, 0));

                AnimatedBG.Add(new AutomatedSprite(
                    Content.Load<Texture2D>("Images\\AnimatedBG\\AnimatedBG05"),
                    new Vector2(240, 400), new Point(400, 400),
                    0, new Point(1, 1), new Point(5, 4),
                    new Vector2(0, 0), 30, "",
                    0, 3, 0));

                AnimatedBG.Add(new AutomatedSprite(
                    Content.Load<Texture2D>("Images\\AnimatedBG\\AnimatedBG06"),
                    new Vector2(0, 400), new Point(200, 200),
                    0, new Point(1, 1), new Point(10, 5),
                    new Vector2(0, 0), 40, "",
                    0, 6, 0));


                // Each origin is half of the matching sprite's frame size (400x400 frames give
                // 200, 200 and 200x200 frames give 100, 100), and entries follow AnimatedBG's
                // order.
                RotationOrigin.Add(new Vector2(200, 200));
                RotationOrigin.Add(new Vector2(200, 200));
                RotationOrigin.Add(new Vector2(100, 100));
                RotationOrigin.Add(new Vector2(200, 200));
                RotationOrigin.Add(new Vector2(200, 200));
                RotationOrigin.Add(new Vector2(100, 100));
            }

            //Load Level Stuffs
            LevelBTNLockedTexture = Content.Load<Texture2D>("Images\\Stages\\LockedLevelBTN");
            LevelBTNUnlockedTexture = Content.Load<Texture2D>("Images\\Stages\\UnlockedLevelBTN");
            CurrentLevelBTNTexture = Content.Load<Texture2D>("Images\\Stages\\CurrentLevelBTN");
            LoadLevelsButtons();
            // The 1900-pixel-tall panel layers start at x 480, just off the right edge; they slide
            // to x 240 and scroll vertically between 0 and about -1100.
            LevelBlackLayer = new AutomatedSprite(
                Content.Load<Texture2D>("Images\\Stages\\LevelsBlackLayer"),
                new Vector2(480, 0), new Point(240, 1900),
                0, new Point(1, 1), new Point(1, 1),
                new Vector2(0, 0), "", false
                , 0, 0);

            LevelBTNInterface = new AutomatedSprite(
                Content.Load<Texture2D>("Images\\Stages\\LevelsTransLayer"),
                new Vector2(480, 0), new Point(240, 1900),
                0, new Point(1, 1), new Point(1, 1),
                new Vector2(0, 0), "", false
                , 0, 0);

            //Load Options Stuffs
            SoundOn = Content.Load<Texture2D>("Images\\SoundOn");
            SoundOff = Content.Load<Texture2D>("Images\\SoundOff");
            AnimationOn = Content.Load<Texture2D>("Images\\AnimationOn");
            AnimationOff = Content.Load<Texture2D>("Images\\AnimationOff");

            HelpMSG.Add("How to play!");
            HelpMSG.Add("");
            HelpMSG.Add("Touch to rotate");
            HelpMSG.Add("");
            HelpMSG.Add("");
            HelpMSG.Add("");
            HelpMSG.Add("");
            HelpMSG.Add("");
            HelpMSG.Add("");
            HelpMSG.Add("");
            HelpMSG.Add("");
            HelpMSG.Add("");
            HelpMSG.Add("");
            HelpMSG.Add("Use one thumb at a time");

            handsdown = Content.Load<Texture2D>("Images\\Help\\HTPNon");
            rightHand = Content.Load<Texture2D>("Images\\Help\\HTPR");
            LeftHand = Content.Load<Texture2D>("Images\\Help\\HTPL");

            // Rebuilt when level 1 is entered so its frames start from the beginning each time.
            HelpAnimation = new AutomatedSprite(
                        Content.Load<Texture2D>("Images\\Help\\DotsHelpAnimation"),
                        new Vector2(200, 350), new Point(80, 80),
                        0, new Point(1, 1), new Point(5, 5),
                        new Vector2(0, 0), 60, "",
                        0, 1, 0);


            // The settings panel starts at x -240, off the left edge. The buttons start at -183,
            // so after the 240-pixel slide they sit at x 57, where SoundOnOff, AnimationOnOff and
            // RateApp look for taps.
            SettingsMenu = new AutomatedSprite(
                Content.Load<Texture2D>("Images\\SettingsMenuImage"),
                new Vector2(-240, 0), new Point(240, 800),
                0, new Point(1, 1), new Point(1, 1),
                new Vector2(0, 0), "", false
                , 0, 0);

            SoundBTN = new AutomatedSprite(
                SoundOn,
                new Vector2(-183, 000), new Point(100, 100),
                0, new Point(1, 1), new Point(1, 1),
                new Vector2(0, 0), "", false
                , 0, 0);

            AnimationBTN = new AutomatedSprite(
                AnimationOn,
                new Vector2(-183, 000), new Point(100, 100),
                0, new Point(1, 1), new Point(1, 1),
                new Vector2(0, 0), "", false
                , 0, 0);



            RateBTN = new AutomatedSprite(
                Content.Load<Texture2D>("Images\\RateApp"),
                new Vector2(-183, 000), new Point(100, 100),
                0, new Point(1, 1), new Point(1, 1),
                new Vector2(0, 0), "", false
                , 0, 0);
            // Reads stored settings and the unlocked level, and creates the save folder that
            // SaveSettings writes into.
            LoadSettings();
        }


        /// <summary>
        /// Touch areas are 50x50 and art is 70x70. Both start at x 502, off screen, and after the
        /// full slide sit at 502 - 240 = 262. Rows within a group are 70 pixels apart and groups
        /// about 120-135 apart; each list holds 51 entries in the same order.
        /// </summary>
        public void LoadLevelsButtons() {
            LevelsBTNList.Add(new Rectangle(502, 124, 50, 50));
            LevelsBTNList.Add(new Rectangle(572, 124, 50, 50));
            LevelsBTNList.Add(new Rectangle(642, 124, 50, 50));

            LevelsBTNList.Add(new Rectangle(502, 204, 50, 50));
            LevelsBTNList.Add(new Rectangle(572, 204, 50, 50));

            LevelsBTNList.Add(new Rectangle(502, 324, 50, 50));
            LevelsBTNList.Add(new Rectangle(572, 324, 50, 50));
            LevelsBTNList.Add(new Rectangle(642, 324, 50, 50));

            LevelsBTNList.Add(new Rectangle(502, 394, 50, 50));
            LevelsBTNList.Add(new Rectangle(572, 394, 50, 50));
            LevelsBTNList.Add(new Rectangle(642, 394, 50, 50));

            LevelsBTNList.Add(new Rectangle(502, 525, 50, 50));
            LevelsBTNList.Add(new Rectangle(572, 525, 50, 50));
            LevelsBTNList.Add(new Rectangle(642, 525, 50, 50));

            LevelsBTNList.Add(new Rectangle(502, 595, 50, 50));
            LevelsBTNList.Add(new Rectangle(572, 595, 50, 50));

            LevelsBTNList.Add(new Rectangle(502, 725, 50, 50));
            LevelsBTNList.Add(new Rectangle(572, 725, 50, 50));
            LevelsBTNList.Add(new Rectangle(642, 725, 50, 50));

            LevelsBTNList.Add(new Rectangle(502, 795, 50, 50));
            LevelsBTNList.Add(new Rectangle(572, 795, 50, 50));
            LevelsBTNList.Add(new Rectangle(642, 795, 50, 50));

            LevelsBTNList.Add(new Rectangle(502, 925, 50, 50));
            LevelsBTNList.Add(new Rectangle(572, 925, 50, 50));
            LevelsBTNList.Add(new Rectangle(642, 925, 50, 50));

            LevelsBTNList.Add(new Rectangle(502, 995, 50, 50));
            LevelsBTNList.Add(new Rectangle(572, 995, 50, 50));
            LevelsBTNList.Add(new Rectangle(642, 995, 50, 50));

            LevelsBTNList.Add(new Rectangle(502, 1125, 50, 50));
            LevelsBTNList.Add(new Rectangle(572, 1125, 50, 50));
            LevelsBTNList.Add(new Rectangle(642, 1125, 50, 50));

            LevelsBTNList.Add(new Rectangle(502, 1195, 50, 50));
            LevelsBTNList.Add(new Rectangle(572, 1195, 50, 50));
            LevelsBTNList.Add(new Rectangle(642, 1195, 50, 50));

            LevelsBTNList.Add(new Rectangle(502, 1325, 50, 50));
            LevelsBTNList.Add(new Rectangle(572, 1325, 50, 50));
            LevelsBTNList.Add(new Rectangle(642, 1325, 50, 50));

            LevelsBTNList.Add(new Rectangle(502, 1395, 50, 50));
            LevelsBTNList.Add(new Rectangle(572, 1395, 50, 50));
            LevelsBTNList.Add(new Rectangle(642, 1395, 50, 50));

            LevelsBTNList.Add(new Rectangle(502, 1525, 50, 50));
            LevelsBTNList.Add(new Rectangle(572, 1525, 50, 50));
            LevelsBTNList.Add(new Rectangle(642, 1525, 50, 50));

            LevelsBTNList.Add(new Rectangle(502, 1595, 50, 50));
            LevelsBTNList.Add(new Rectangle(572, 1595, 50, 50));
            LevelsBTNList.Add(new Rectangle(642, 1595, 50, 50));

            LevelsBTNList.Add(new Rectangle(502, 1665, 50, 50));
            LevelsBTNList.Add(new Rectangle(572, 1665, 50, 50));
            LevelsBTNList.Add(new Rectangle(642, 1665, 50, 50));

            LevelsBTNList.Add(new Rectangle(502, 1800, 50, 50));
            LevelsBTNList.Add(new Rectangle(572, 1800, 50, 50));

            // Every button starts locked; UpdateLevelsList swaps textures for the unlocked ones.
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(502, 124), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(572, 124), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(642, 124), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));

            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(502, 194), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(572, 194), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(502, 314), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));

            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(572, 314), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(642, 314), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(502, 384), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));

            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(572, 384), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(642, 384), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(502, 515), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));

            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(572, 515), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(642, 515), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(502, 585), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));

            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(572, 585), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(502, 715), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));

            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(572, 715), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(642, 715), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(502, 785), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));

            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(572, 785), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(642, 785), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(502, 915), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));

            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(572, 915), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(642, 915), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(502, 985), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));

            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(572, 985), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(642, 985), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(502, 1115), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));

            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(572, 1115), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(642, 1115), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(502, 1185), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));

            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(572, 1185), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(642, 1185), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(502, 1315), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));

            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(572, 1315), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(642, 1315), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(502, 1385), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));

            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(572, 1385), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(642, 1385), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(502, 1515), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));

            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(572, 1515), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(642, 1515), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(502, 1585), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));

            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(572, 1585), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(642, 1585), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(502, 1655), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));

            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(572, 1655), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(642, 1655), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(502, 1790), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));

            LevelBTNBGLayer.Add(new AutomatedSprite(LevelBTNLockedTexture, new Vector2(572, 1790), new Point(70, 70), 0, new Point(1, 1), new Point(1, 1), new Vector2(0, 0), "", false, 0, 0));
        }

        /// <summary>
        /// Marks buttons 0..CurrentLevel unlocked and gives the button at CurrentLevel the
        /// current-level texture with a 15x1 sheet. With CurrentLevel 2, buttons 0 and 1 become
        /// unlocked and button 2 current. CurrentLevel must index an existing button. It runs on
        /// every New Game tap, so the grid follows the latest CurrentLevel.
        /// </summary>
        public void UpdateLevelsList() {
            for (int i = 0; i <= CurrentLevel; i++) {
                LevelBTNBGLayer[i].setTexture(LevelBTNUnlockedTexture);
                // The sheet goes back to 1x1 so a button that was current before, with a 15x1
                // sheet, shows the single-frame unlocked art.
                LevelBTNBGLayer[i].setSheetSize(new Point(1, 1));
                if (i == CurrentLevel) {
                    LevelBTNBGLayer[i].setTexture(CurrentLevelBTNTexture);
                    LevelBTNBGLayer[i].setSheetSize(new Point(15, 1));
                }
            }
        }
        protected override void UnloadContent() {

        }

        /// <summary>
        /// Only the active state's case runs. The animated background always updates afterwards,
        /// and base.Update runs the Level component when it is enabled.
        /// </summary>
        protected override void Update(GameTime gameTime) {
            switch (currentGameState) {
                // Back returns to the start menu; any new touch starts play with the Level
                // component switched on at StartLevel.
                case GameState.Help:
                     GamePadState gamePadState = GamePad.GetState(PlayerIndex.One);
                    GamePadButtons buttons = gamePadState.Buttons;
                     if (buttons.Back == ButtonState.Pressed)
                         currentGameState = GameState.Start;
                    HelpAnimation.Update(gameTime, this.Window.ClientBounds);
                            touchCollection = TouchPanel.GetState();
                            foreach (TouchLocation touch in touchCollection) {
                                if (touch.State == TouchLocationState.Pressed) {
                                    currentGameState = Duet.Game1.GameState.InGame;
                                    levels.Visible = true;
                                    levels.Enabled = true;
                                    Level.currentLevelState = Duet.Level.LevelState.StartLevel;
                                }
                            }
                    break;

                // Back on the start menu exits the game.
                case GameState.Start:
                    GamePadState pad = GamePad.GetState(PlayerIndex.One);
                        GamePadButtons buttonss = pad.Buttons;
                        if (buttonss.Back == ButtonState.Pressed)
                            this.Exit();

                        // Keeps the Level component off and its state at StartLevel for as long as
                        // the menu is showing.
                        Level.currentLevelState = Duet.Level.LevelState.StartLevel;
                        levels.Enabled = false;
                        levels.Visible = false;
                        // Nothing here moves until Draw has counted loadingTime past 100, which is
                        // while the logo splash is up.
                        if (loadingTime > 100){
                        // Each shrink step waits for more than 15 ms of game time, so the shrink
                        // runs at the same speed at any frame rate and stops once the red dot's
                        // scaled width reaches 35.
                        if (playerRed.collisionRectangle.Width * playerRed.getScale() > 35) {
                            LastTime += gameTime.ElapsedGameTime.Milliseconds;
                            if (LastTime > 15) {
                                LastTime = 0;
                                WhiteFade.ModifyScale(0.98f);
                                playerRed.ModifyScale(0.98f);
                                playerBlue.ModifyScale(0.98f);
                            }
                        }

                        // Emitters sit 17 pixels right of and below each dot's top-left corner.
                        particleEngineRed.EmitterLocation = new Vector2(playerRed.GetPosition.X + 17, playerRed.GetPosition.Y + 17);
                        particleEngineBlue.EmitterLocation = new Vector2(playerBlue.GetPosition.X + 17, playerBlue.GetPosition.Y + 17);
                        particleEngineRed.Update();
                        particleEngineBlue.Update();

                        // Centres the fade sprite and both dots: x = (480 - width*scale)/2, y =
                        // (800 - height*scale)/2. At width 350 and scale 1 that gives (65, 225).
                        // The dots use WhiteFade's scale, which shrinks with theirs.
                        WhiteFade.setPosition(((480 - (WhiteFade.collisionRectangle.Width * WhiteFade.getScale())) / 2), ((800 - (WhiteFade.collisionRectangle.Height * WhiteFade.getScale())) / 2));
                        playerRed.setPosition(((480 - (playerRed.collisionRectangle.Width * WhiteFade.getScale())) / 2), ((800 - (playerRed.collisionRectangle.Height * WhiteFade.getScale())) / 2));
                        playerBlue.setPosition(((480 - (playerBlue.collisionRectangle.Width * WhiteFade.getScale())) / 2), ((800 - (playerBlue.collisionRectangle.Height * WhiteFade.getScale())) / 2));
                        fontScaleTime++;
                        if (fontScaleTime > 150) {
                            fontScale -= 0.009f;
                        }

                        // Once fadeCounter is under 200 the radius grows and the dots orbit;
                        // PlayerAnimation overwrites the centred positions set above.
                        if (fadeCounter < 200) {
                            if (radius < 120) {
                                radius++;
                            }
                            PlayerAnimation();
                        }

                        // Puts the circle back home because the level and settings slides move it.
                        CircleBG.setPosition(120, 280);
                        WhiteFade.Update(gameTime, this.Window.ClientBounds);
                        playerRed.Update(gameTime, this.Window.ClientBounds);
                        playerBlue.Update(gameTime, this.Window.ClientBounds);
                        CircleBG.Update(gameTime, this.Window.ClientBounds);
                        // Taps count only after loadingTime passes 600; until then this branch
                        // keeps counting.
                        if (loadingTime > 600) {
                            touchCollection = TouchPanel.GetState();
                            foreach (TouchLocation touch in touchCollection) {
                                if (touch.State== TouchLocationState.Pressed) {
                                    Rectangle NewGameBTN = NewGame();
                                    if (NewGameBTN.Contains(new Point((int)touch.Position.X, (int)touch.Position.Y))) {
                                        // The trial state is checked again only on the first New
                                        // Game tap; the flag stops later taps from repeating it.
                                        if (GameSettings.allowCheckingTryBuy) {
                                            checkIfTrial();
                                            GameSettings.allowCheckingTryBuy = false;
                                        }
                                        UpdateLevelsList();
                                        if (GameSettings.sound)
                                            button.Play();
                                        // Drops gestures already queued so a drag made on the menu
                                        // does not scroll the level list as soon as it opens.
                                        while (TouchPanel.IsGestureAvailable)
                                            TouchPanel.ReadGesture();
                                        currentGameState = GameState.LevelSelect;
                                    }
                                }
                                // The settings hit area is at the bottom left, mirroring New Game
                                // at the bottom right.
                                if (touch.State == TouchLocationState.Pressed) {
                                    Rectangle SettingsBTN = Settings();
                                    if (SettingsBTN.Contains(new Point((int)touch.Position.X, (int)touch.Position.Y))) {
                                        if (GameSettings.sound) button.Play();

                                        currentGameState = GameState.Settings;
                                    }
                                }
                            }
                        } else {
                            loadingTime++;
                        }
                    }
                    break;
                // Play itself runs in the Level component; here only the shared counter and the
                // background fades advance.
                case GameState.InGame:
                    time++;
                    // Fading out raises BGFadeCounter by 10 while it is below 0: from -255 it
                    // takes 26 updates and stops at 5.
                    if (bgfadeout) {
                        if (BGFadeCounter < 0)
                            BGFadeCounter += 10;
                        else
                            bgfadeout = false;
                    }
                    // Fading in lowers it by 10 while above -255: from 5 it takes 26 updates and
                    // stops at -255.
                    if (bgfadein) {
                        if (BGFadeCounter > -255)
                            BGFadeCounter -= 10;
                        else
                            bgfadein = false;
                    }
                    break;
                case GameState.LevelSelect:
                    touchCollection = TouchPanel.GetState();

                    foreach (TouchLocation touch in touchCollection) {
                        // Only buttons with index up to CurrentLevel respond. The index is cast
                        // straight to Level.LevelNumber, so that enum's order must match the
                        // button order.
                        for (int i = 0; i < LevelsBTNList.Count(); i++) {
                            if (touch.State == TouchLocationState.Pressed) {
                                Rectangle NewGameBTN = LevelsBTNList[i];
                                if (NewGameBTN.Contains(new Point((int)touch.Position.X, (int)touch.Position.Y))) {
                                    if (i < CurrentLevel + 1) {
                                        if (GameSettings.sound)
                                            button.Play();

                                        Level.currentLevel = (Level.LevelNumber)i;
                                        // A level tap sends the panel back out, and EnteringGame
                                        // makes the slide end in the new-game animation.
                                        EnteringGame = true;
                                        returnToMenufromStages = true;
                                    }
                                }
                            }
                        }
                    }
                    // Back closes the panel the same way a tap on the left half does.
                    GamePadState levelPad = GamePad.GetState(PlayerIndex.One);
                    GamePadButtons levelButtons = levelPad.Buttons;
                    if (levelButtons.Back == ButtonState.Pressed)
                        returnToMenufromStages = true;
                    // Sliding stops once the new-game animation starts, so the panel stays where
                    // it was.
                    if (NewGameAnimationStarted == false) {
                        if (!returnToMenufromStages) {
                            // Slides in 10 pixels per update until 240 and reports each step in
                            // moveLeftForReferancedValues for the button lists.
                            if (moveLeft < 240) {
                                moveLeft += 10;
                                moveLeftForReferancedValues = 10;
                            } else { moveLeftForReferancedValues = 0; }
                        } else {
                            if (moveLeft > 0) {
                                moveLeft -= 10;
                                moveLeftForReferancedValues = -10;
                            } else {
                                moveLeftForReferancedValues= 0;
                                // The flag is cleared here so the next time level select opens the
                                // panel slides in again.
                                returnToMenufromStages = false;

                                if (!EnteringGame)
                                    currentGameState = GameState.Start;
                                else {
                                    // Faster particles for the drop to the play field;
                                    // ResetVariables sets them back to 0.
                                    particleEngineRed.setSpeed(5, "Red");
                                    particleEngineBlue.setSpeed(5, "Blue");
                                    NewGameAnimationStarted = true;
                                    if (GameSettings.sound)
                                        Repeat.Play();
                                }
                            }
                        }
                    }

                    // After the slide the panel covers the right half, so a tap anywhere on the
                    // left half returns to the menu.
                    foreach (TouchLocation touch in touchCollection) {
                        if (touch.State == TouchLocationState.Pressed) {
                            Rectangle BackFromStagesBTN = BackFromStagesMenu();
                            if (BackFromStagesBTN.Contains(new Point((int)touch.Position.X, (int)touch.Position.Y))) {
                                if (GameSettings.sound) button.Play();

                                returnToMenufromStages = true;
                            }
                        }
                    }

                    if (NewGameAnimationStarted == false) {
                        particleEngineRed.EmitterLocation = new Vector2(playerRed.GetPosition.X + 17, playerRed.GetPosition.Y + 17);
                        particleEngineBlue.EmitterLocation = new Vector2(playerBlue.GetPosition.X + 17, playerBlue.GetPosition.Y + 17);
                        particleEngineRed.Update();
                        particleEngineBlue.Update();
                        PlayerAnimation();
                        // PlayerAnimation rebuilds the orbit position from the centre each update,
                        // so subtracting moveLeft here does not pile up between updates.
                        playerRed.setPosition(playerRed.GetPosition.X - (moveLeft), playerRed.GetPosition.Y);
                        playerBlue.setPosition(playerBlue.GetPosition.X - (moveLeft), playerBlue.GetPosition.Y);
                        playerRed.Update(gameTime, this.Window.ClientBounds);
                        playerBlue.Update(gameTime, this.Window.ClientBounds);


                        // CircleBG uses its absolute home X minus moveLeft and keeps its Y.
                        CircleBG.setPosition(120 - (moveLeft), CircleBG.GetPosition.Y);
                        CircleBG.Update(gameTime, this.Window.ClientBounds);

                        // The layers are set from the absolute 480 - moveLeft but keep their Y, so
                        // any vertical scroll survives the slide.
                        LevelBlackLayer.setPosition(480 - moveLeft, LevelBlackLayer.GetPosition.Y);
                        LevelBTNInterface.setPosition(480 - moveLeft, LevelBTNInterface.GetPosition.Y);
                        // Rectangle is a struct, so each entry is copied, shifted by this update's
                        // change and stored back.
                        for (int i = 0; i < LevelsBTNList.Count(); i++) { Rectangle temp = LevelsBTNList[i]; temp.X = temp.X - moveLeftForReferancedValues; LevelsBTNList[i] = temp; }
                        for (int i = 0; i < LevelBTNBGLayer.Count(); i++) { LevelBTNBGLayer[i].setPosition(LevelBTNBGLayer[i].GetPosition.X - moveLeftForReferancedValues, LevelBTNBGLayer[i].GetPosition.Y); }
                    } else {
                        // The circle is placed at 288 + MoveDown, so MoveDown stops growing when
                        // it reaches 250 (Y 538), after 50 updates.
                        if (CircleBG.GetPosition.Y != 538) {
                            MoveDown += 5;
                            fadeCounterNewGame -= 10;
                        }
                        // The completion flag was set in an earlier update; the flags are reset
                        // first so the next visit to level select starts fresh.
                        if (NewGameAnimationCompleted) {
                            ResetVariables();
                            // Level 1 goes through the help screen first, with the help counter
                            // and animation restarted.
                            if (Level.currentLevel == Level.LevelNumber.Level01) {
                                currentGameState = GameState.Help;
                                HowToCounter = 0;
                                HelpAnimation = new AutomatedSprite(
                                Content.Load<Texture2D>("Images\\Help\\DotsHelpAnimation"),
                                new Vector2(200, 350), new Point(80, 80),
                                0, new Point(1, 1), new Point(5, 5),
                                new Vector2(0, 0), 60, "",
                                0, 1, 0);
                            } else {
                                currentGameState = GameState.InGame;
                                levels.Visible = true;
                                levels.Enabled = true;
                                Level.currentLevelState = Level.LevelState.StartLevel;
                            }
                        }

                        particleEngineRed.EmitterLocation = new Vector2(playerRed.GetPosition.X + 17, playerRed.GetPosition.Y + 17);
                        particleEngineBlue.EmitterLocation = new Vector2(playerBlue.GetPosition.X + 17, playerBlue.GetPosition.Y + 17);
                        particleEngineRed.Update();
                        particleEngineBlue.Update();
                        // The animation ends when the red dot's corner lies inside the 20-pixel
                        // box around (340, 640); until then the dots keep orbiting while moving
                        // down.
                        if (playerRed.GetPosition.X > 330 && playerRed.GetPosition.X < 350 && playerRed.GetPosition.Y > 630 && playerRed.GetPosition.Y < 650) { NewGameAnimationCompleted = true; } else { PlayerAnimation(); }
                        playerRed.setPosition(playerRed.GetPosition.X, playerRed.GetPosition.Y + MoveDown);
                        playerBlue.setPosition(playerBlue.GetPosition.X, playerBlue.GetPosition.Y + MoveDown);
                        playerRed.Update(gameTime, this.Window.ClientBounds);
                        playerBlue.Update(gameTime, this.Window.ClientBounds);

                        CircleBG.setPosition(CircleBG.GetPosition.X, 288 + MoveDown);
                        CircleBG.Update(gameTime, this.Window.ClientBounds);
                    }
                    // A drag with positive Y delta, finger moving down, scrolls the list down, and
                    // any other vertical drag scrolls it up; each drag restarts the ease at 30.
                    while (TouchPanel.IsGestureAvailable) {
                        GestureSample gesture = TouchPanel.ReadGesture();
                        if (gesture.GestureType == GestureType.VerticalDrag) {
                            float col = gesture.Delta.Y;
                            if (col > 0) {
                                Up = false;
                                Down = true;
                            } else {
                                Up = true;
                                Down = false;
                            }
                            easeMotion = 30;
                        }
                    }
                    if (Up) {
                        // The bound is checked before each step, so the last step can carry the
                        // panel a little past -1100; Down is limited at Y 0 in the same way.
                        if (LevelBlackLayer.GetPosition.Y > -1100) {
                            easeMotion--;
                            LevelBlackLayer.setPosition(LevelBlackLayer.GetPosition.X, LevelBlackLayer.GetPosition.Y - easeMotion);
                            LevelBTNInterface.setPosition(LevelBTNInterface.GetPosition.X, LevelBTNInterface.GetPosition.Y - easeMotion);
                            // Touch rectangles move with the art so taps still match what is drawn
                            // after scrolling.
                            for (int i = 0; i < LevelsBTNList.Count(); i++) { Rectangle temp = LevelsBTNList[i]; temp.Y = temp.Y - easeMotion; LevelsBTNList[i] = temp; }
                            for (int i = 0; i < LevelBTNBGLayer.Count(); i++) { LevelBTNBGLayer[i].setPosition(LevelBTNBGLayer[i].GetPosition.X, LevelBTNBGLayer[i].GetPosition.Y - easeMotion); }
                        }
                        if (easeMotion < 1)
                            Up = false;
                    }
                    if (Down) {
                        if (LevelBlackLayer.GetPosition.Y < 0) {
                            easeMotion--;
                            LevelBlackLayer.setPosition(LevelBlackLayer.GetPosition.X, LevelBlackLayer.GetPosition.Y + easeMotion);
                            LevelBTNInterface.setPosition(LevelBTNInterface.GetPosition.X, LevelBTNInterface.GetPosition.Y + easeMotion);
                            for (int i = 0; i < LevelsBTNList.Count(); i++) { Rectangle temp = LevelsBTNList[i]; temp.Y = temp.Y + easeMotion; LevelsBTNList[i] = temp; }
                            for (int i = 0; i < LevelBTNBGLayer.Count(); i++) { LevelBTNBGLayer[i].setPosition(LevelBTNBGLayer[i].GetPosition.X, LevelBTNBGLayer[i].GetPosition.Y + easeMotion); }
                        }
                        if (easeMotion < 1)
                            Down = false;
                    }

                    // Update runs after all position changes so the sprites use this update's
                    // positions.
                    LevelBlackLayer.Update(gameTime, this.Window.ClientBounds);
                    foreach (AutomatedSprite sprite in LevelBTNBGLayer) { sprite.Update(gameTime, this.Window.ClientBounds); }
                    LevelBTNInterface.Update(gameTime, this.Window.ClientBounds);
                    break;

                // Settings closes through Back or a tap on the right half, and both save the sound
                // and animation choices.
                case GameState.Settings:
                    touchCollection = TouchPanel.GetState();
                    GamePadState gamePad = GamePad.GetState(PlayerIndex.One);
                        GamePadButtons settingsButtons = gamePad.Buttons;
                        if (settingsButtons.Back == ButtonState.Pressed) { returnToMenufromSettings = true; SaveSettings(); }

                        // Slides in 10 pixels per update to 240; on return it slides back to 0 and
                        // only then goes to Start.
                        if (!returnToMenufromSettings) {
                            if (moveRight < 240) {
                                moveRight += 10;
                            }
                        } else {
                            if (moveRight > 0) {
                                moveRight -= 10;
                            } else {
                                returnToMenufromSettings = false;
                                currentGameState = GameState.Start;
                            }
                        }

                        foreach (TouchLocation touch in touchCollection) {

                            if (touch.State == TouchLocationState.Pressed) {
                                Rectangle BackFromSettingsBTN = BackFromSettingsMenu();
                                if (BackFromSettingsBTN.Contains(new Point((int)touch.Position.X, (int)touch.Position.Y))) {
                                    if (GameSettings.sound)
                                        this.button.Play();

                                    returnToMenufromSettings = true;
                                    SaveSettings();
                                }
                            }



                            // Turning sound on plays the click with the new setting; turning it
                            // off is silent.
                            if (touch.State == TouchLocationState.Pressed) {
                                Rectangle Soundbtn = SoundOnOff();
                                if (Soundbtn.Contains(new Point((int)touch.Position.X, (int)touch.Position.Y))) {
                                    if (GameSettings.sound) {
                                        GameSettings.sound = false;
                                        SoundBTN.setTexture(SoundOff);
                                    } else {
                                        GameSettings.sound = true;
                                        SoundBTN.setTexture(SoundOn);
                                        if (GameSettings.sound)
                                            button.Play();
                                    }
                                }
                            }
                            // The animation setting decides whether Draw renders the animated
                            // background; both directions play the click if sound is on.
                            if (touch.State == TouchLocationState.Pressed) {
                                Rectangle Animationbtn = AnimationOnOff();
                                if (Animationbtn.Contains(new Point((int)touch.Position.X, (int)touch.Position.Y))) {
                                    if (GameSettings.Animation) {
                                        GameSettings.Animation = false;
                                        AnimationBTN.setTexture(AnimationOff);
                                        if (GameSettings.sound)
                                            button.Play();
                                    } else {
                                        GameSettings.Animation = true;
                                        AnimationBTN.setTexture(AnimationOn);
                                        if (GameSettings.sound)
                                            button.Play();
                                    }
                                }
                            }

                            // MarketplaceReviewTask opens the platform's review page for this app.
                            if (touch.State == TouchLocationState.Pressed) {
                                if (RateApp().Contains(new Point((int)touch.Position.X, (int)touch.Position.Y))) {
                                    if (GameSettings.sound)
                                        button.Play();

                                    var marketplaceReviewTask = new MarketplaceReviewTask();
                                    marketplaceReviewTask.Show();
                                }
                            }

                        }

                        particleEngineRed.EmitterLocation = new Vector2(playerRed.GetPosition.X + 17, playerRed.GetPosition.Y + 17);
                        particleEngineBlue.EmitterLocation = new Vector2(playerBlue.GetPosition.X + 17, playerBlue.GetPosition.Y + 17);
                        particleEngineRed.Update();
                        particleEngineBlue.Update();
                        PlayerAnimation();
                        // The orbit position is rebuilt from the centre each update, so adding
                        // moveRight shifts the dots without piling up.
                        playerRed.setPosition(playerRed.GetPosition.X + moveRight, playerRed.GetPosition.Y);
                        playerBlue.setPosition(playerBlue.GetPosition.X + moveRight, playerBlue.GetPosition.Y);
                        playerRed.Update(gameTime, this.Window.ClientBounds);
                        playerBlue.Update(gameTime, this.Window.ClientBounds);


                        CircleBG.setPosition(120 + moveRight, CircleBG.GetPosition.Y);
                        CircleBG.Update(gameTime, this.Window.ClientBounds);


                        // The panel moves from -240 to 0 and the buttons from -183 to 57, keeping
                        // them 57 pixels in from the panel's edge.
                        SettingsMenu.setPosition(-240 + moveRight, 0);
                        SoundBTN.setPosition(-183 + moveRight, 110);
                        AnimationBTN.setPosition(-183 + moveRight, 340);
                        RateBTN.setPosition(-183 + moveRight, 580);

                        SettingsMenu.Update(gameTime, this.Window.ClientBounds);
                        SoundBTN.Update(gameTime, this.Window.ClientBounds);
                        AnimationBTN.Update(gameTime, this.Window.ClientBounds);
                        RateBTN.Update(gameTime, this.Window.ClientBounds);
                    break;
                // Leaves the game at once when this state is set.
                case GameState.Exit:
                    this.Exit();
                    break;
            }
            // The selected background keeps animating in every state, even when the animation
            // setting hides it.
            AnimatedBG[SelectedBG].Update(gameTime, this.Window.ClientBounds);
            base.Update(gameTime);
        }

        /// <summary>
        /// Drawing uses non-premultiplied blending so the integer alpha values passed as colours
        /// act as plain transparency. Components draw after this batch ends, on top of it.
        /// </summary>
        protected override void Draw(GameTime gameTime) {
            GraphicsDevice.Clear(Color.Black);
            spriteBatch.Begin(SpriteSortMode.Deferred, BlendState.NonPremultiplied);
            if (loadingTime > 100) {
                // The animation setting only controls whether the background is drawn, not whether
                // it updates.
                if (GameSettings.Animation)
                    AnimatedBG[SelectedBG].Draw(gameTime, spriteBatch, RotationOrigin[SelectedBG], -BGFadeCounter);
                switch (currentGameState) {

                    case GameState.Help:
                        // Row i is drawn at y = 50*i + 50 at scale 0.8 and centred on its measured
                        // width; the last of the 14 rows lands at y 700.
                        for (int i = 0; i < HelpMSG.Count(); i++) {
                            spriteBatch.DrawString(LogoFont, HelpMSG[i],
                                new Vector2((480 - (LogoFont.MeasureString(HelpMSG[i]).X * 0.8f)) / 2,
                                (50 * i) + 50),
                                Color.White, 0, Vector2.Zero, 0.8f, SpriteEffects.None, 1);
                        }
                                // The hand picture cycles every 99 Draw calls: 39 frames right
                                // hand, 10 frames none, 39 frames left hand, 10 frames none, then
                                // the counter resets.
                                if (HowToCounter < 39) {
                            HowToCounter++;
                            spriteBatch.Draw(rightHand, new Rectangle(10, 200, 480, 500), Color.White);
                        } else if (HowToCounter < 49) {
                            HowToCounter++;
                            spriteBatch.Draw(handsdown, new Rectangle(10, 200, 480, 500), Color.White);
                        } else if (HowToCounter < 88) {
                            HowToCounter++;
                            spriteBatch.Draw(LeftHand, new Rectangle(10, 200, 480, 500), Color.White);
                        } else if (HowToCounter < 98) {
                            HowToCounter++;
                            spriteBatch.Draw(handsdown, new Rectangle(10, 200, 480, 500), Color.White);
                        } else {
                            HowToCounter = 0;
                            spriteBatch.Draw(handsdown, new Rectangle(10, 200, 480, 500), Color.White);
                        }

                        HelpAnimation.Draw(gameTime, spriteBatch);
                        break;

                    case GameState.Start:
                        // The menu image and circle appear only once fadeCounter is negative, with
                        // alpha -fadeCounter; past -255 the Color constructor clamps the alpha at
                        // 255.
                        if (fadeCounter < 0) {
                            spriteBatch.Draw(menuimage, new Rectangle(0, 0, this.Window.ClientBounds.Width, this.Window.ClientBounds.Height), new Color(255, 255, 255, -fadeCounter));
                            CircleBG.Draw(gameTime, spriteBatch, -fadeCounter);
                        }
                        // With four messages MessageColorCounter passes 100 after 25 frames,
                        // leaving fadeCounter at 230. It lowers fadeCounter again once the text
                        // has faded back under 100, and below 200 the second branch lowers it a
                        // second time each frame.
                        if (MessageColorCounter < 100) {
                            fadeCounter--;
                            BGFadeCounter--;
                        }
                        if (fadeCounter < 200) {
                            fadeCounter--;
                            BGFadeCounter--;
                            particleEngineRed.Draw(gameTime, spriteBatch);
                            particleEngineBlue.Draw(gameTime, spriteBatch);
                        }
                        playerRed.Draw(gameTime, spriteBatch, 200);
                        playerBlue.Draw(gameTime, spriteBatch, 200);
                        WhiteFade.Draw(gameTime, spriteBatch, (fadeCounter));
                        // The fade counter is shared, so it changes once for each message each
                        // frame rather than once per frame.
                        for (int i = 0; i < Message.Count(); i++) {
                            if (!MessageInOut) {

                                MessageColorCounter++;
                                // The counter rises by 1 at a time, so the exact comparison with
                                // 550 is always met.
                                if (MessageColorCounter == 550) {
                                    MessageInOut = true;
                                }
                            } else {
                                MessageColorCounter--;
                                if (MessageColorCounter < 1) {
                                    // Once the fade has run out each line is blanked so it stays
                                    // hidden while the counter keeps falling.
                                    Message[i] = "";
                                }

                            }
                            // Black text whose alpha is the counter; the Color constructor clamps
                            // values above 255.
                            MessageColor = new Color(0, 0, 0, MessageColorCounter);
                            // The first two lines use LogoFont at y 310 and 440 (130 apart); the
                            // rest use the other font at y 370 and 400 (30 apart). Each is centred
                            // on its measured width times fontScale.
                            if (i < 2) {
                                spriteBatch.DrawString(LogoFont, Message[i],
                                new Vector2((480 - (LogoFont.MeasureString(Message[i]).X * fontScale)) / 2,
                                (130 * i) + 310),
                                MessageColor, 0, Vector2.Zero, fontScale, SpriteEffects.None, 1);
                            } else {
                                spriteBatch.DrawString(syribexFont, Message[i],
                                new Vector2((480 - (syribexFont.MeasureString(Message[i]).X * fontScale)) / 2,
                                (30 * i) + 310),
                                MessageColor, 0, Vector2.Zero, fontScale, SpriteEffects.None, 1);
                            }
                        }
                        break;
                    case GameState.LevelSelect:
                        // The menu image slides left with the panel and fades with
                        // fadeCounterNewGame during the new-game animation.
                        spriteBatch.Draw(menuimage, new Rectangle(-moveLeft, 0, this.Window.ClientBounds.Width, this.Window.ClientBounds.Height), new Color(255, 255, 255, fadeCounterNewGame));
                        CircleBG.Draw(gameTime, spriteBatch, -fadeCounter);
                        particleEngineRed.Draw(gameTime, spriteBatch);
                        particleEngineBlue.Draw(gameTime, spriteBatch);
                        playerRed.Draw(gameTime, spriteBatch, 200);
                        playerBlue.Draw(gameTime, spriteBatch, 200);
                        // Order sets layering: black panel, then button art, then the interface
                        // overlay on top.
                        LevelBlackLayer.Draw(gameTime, spriteBatch);
                        foreach (AutomatedSprite sprite in LevelBTNBGLayer) { sprite.Draw(gameTime, spriteBatch); }
                        LevelBTNInterface.Draw(gameTime, spriteBatch);
                        break;
                    case GameState.Settings:

                        // The menu image shifts right with moveRight so it moves with the settings
                        // panel.
                        spriteBatch.Draw(menuimage, new Rectangle(moveRight, 0, this.Window.ClientBounds.Width, this.Window.ClientBounds.Height), new Color(255, 255, 255, -fadeCounter));
                        CircleBG.Draw(gameTime, spriteBatch, -fadeCounter);
                        particleEngineRed.Draw(gameTime, spriteBatch);
                        particleEngineBlue.Draw(gameTime, spriteBatch);
                        playerRed.Draw(gameTime, spriteBatch, 200);
                        playerBlue.Draw(gameTime, spriteBatch, 200);
                        SettingsMenu.Draw(gameTime, spriteBatch);
                        SoundBTN.Draw(gameTime, spriteBatch);
                        AnimationBTN.Draw(gameTime, spriteBatch);
                        RateBTN.Draw(gameTime, spriteBatch);
                        break;
                }
            } else {
                // For the first 100 Draw calls only the logo is shown; Update waits on the same
                // counter.
                spriteBatch.Draw(Logo, new Rectangle(0, 0, this.Window.ClientBounds.Width, this.Window.ClientBounds.Height), Color.White);
                loadingTime++;
            }

            spriteBatch.End();
            // The Level component, when visible, is drawn here after the menu batch has ended.
            base.Draw(gameTime);
        }
        /// <summary>
        /// Moves the red dot one step: x = (480 - size)/2 + radius*sin(angle) and y = (800 -
        /// size)/2 + radius*cos(angle), in degrees. With size 35, radius 120 and angle 90 that
        /// gives (342.5, 382.5). It must run before blueDottPositionUpdate, which reads the size
        /// and RotateAngle set here.
        /// </summary>
        public void PlayerAnimation() {
            size = playerRed.collisionRectangle.Width * playerRed.getScale();
            if (!NewGameAnimationStarted) {
                RotateAngle = 3;
            } else {
                RotateAngle = 5;
            }
            // The angle is lowered before use, so the first position uses 87 degrees, not 90.
            redangle -= RotateAngle;
            float x = (float)(
               ((480 - (size)) / 2) +
               (((radius) * (Math.Sin((redangle * Math.PI) / 180)))));
            float y = (float)(
               ((800 - (size)) / 2) +
               (((radius) * (Math.Cos((redangle * Math.PI) / 180)))));
            playerRed.setPosition(x, y);
            blueDottPositionUpdate();
        }

        /// <summary>
        /// Same formula for the blue dot with its own angle, 180 degrees from red; at angle -90,
        /// size 35 and radius 120 it gives x 102.5, opposite the red dot. The fade sprite follows
        /// the blue dot.
        /// </summary>
        public void blueDottPositionUpdate() {
            angle -= RotateAngle;
            float x = (float)(
               ((480 - (size)) / 2) +
               (((radius) * (Math.Sin((angle * Math.PI) / 180)))));
            float y = (float)(
               ((800 - (size)) / 2) +
               (((radius) * (Math.Cos((angle * Math.PI) / 180)))));
            playerBlue.setPosition(x, y);
            WhiteFade.setPosition(x, y);
        }
        /// <summary>
        /// Clears the new-game animation state so the next visit to level select slides normally,
        /// and stops the faster particle motion.
        /// </summary>
        public void ResetVariables() {
            EnteringGame = false;
            NewGameAnimationStarted = false;
            NewGameAnimationCompleted = false;
            MoveDown = 0;
            fadeCounterNewGame = 255;
            particleEngineRed.setSpeed(0, "Red");
            particleEngineBlue.setSpeed(0, "Blue");
        }


        /// <summary>
        /// Reads Sound.save, Visual.save and CurrentLevel.save as 4-byte integers. A missing
        /// settings file leaves its value on (1), and a missing level file leaves CurrentLevel
        /// unchanged. Finally it applies the values to GameSettings and the button textures.
        /// </summary>
        public void LoadSettings() {

            IsolatedStorageFile MyStore = IsolatedStorageFile.GetUserStoreForApplication();
            int tempSound = 1;
            int tempVisual = 1;
            // Creating the folder here lets SaveSettings call CreateFile inside it later.
            using (var isolatedStorage = IsolatedStorageFile.GetUserStoreForApplication()) {
                if (!isolatedStorage.DirectoryExists("DuetFiles")) {
                    isolatedStorage.CreateDirectory("DuetFiles");
                }
            }
            //Sound
            if (MyStore.FileExists("DuetFiles\\Sound.save")) {
                using (IsolatedStorageFileStream stream = MyStore.OpenFile("DuetFiles\\Sound.save", FileMode.Open)) {
                    if (stream != null) {
                        byte[] num = new byte[4];

                        // The bytes are turned into an int with BitConverter, the same conversion
                        // SaveSettings uses to write them.
                        stream.Read(num, 0, 4);

                        tempSound = BitConverter.ToInt32(num, 0);
                    }
                }
            }

            //Animation
            if (MyStore.FileExists("DuetFiles\\Visual.save")) {
                using (IsolatedStorageFileStream stream = MyStore.OpenFile("DuetFiles\\Visual.save", FileMode.Open)) {
                    if (stream != null) {
                        byte[] num = new byte[4];

                        stream.Read(num, 0, 4);

                        tempVisual = BitConverter.ToInt32(num, 0);
                    }
                }
            }

            //Load CurrentLevel
            if (MyStore.FileExists("DuetFiles\\CurrentLevel.save")) {
                // CurrentLevel is loaded here but not written by SaveSettings.
                using (IsolatedStorageFileStream stream = MyStore.OpenFile("DuetFiles\\CurrentLevel.save", FileMode.Open)) {
                    if (stream != null) {
                        byte[] num = new byte[4];

                        stream.Read(num, 0, 4);

                        CurrentLevel= BitConverter.ToInt32(num, 0);
                    }
                }
            }

            //Applying Sound Setting
            if (tempSound == 1) {
                GameSettings.sound = true;
                SoundBTN.setTexture(SoundOn);
            } else {
                GameSettings.sound = false;
                SoundBTN.setTexture(SoundOff);
            }

            //Applying Animation Setting
            if (tempVisual == 1) {
                GameSettings.Animation = true;
                AnimationBTN.setTexture(AnimationOn);
            } else {
                GameSettings.Animation = false;
                AnimationBTN.setTexture(AnimationOff);
            }
        }

        /// <summary>
        /// Writes 1 or 0 for sound and animation as 4-byte integers; CreateFile replaces any
        /// earlier file. It expects the folder made in LoadSettings.
        /// </summary>
        public void SaveSettings() {
            IsolatedStorageFile MyStore = IsolatedStorageFile.GetUserStoreForApplication();

            int tempSound= 1;
            int tempVisual= 1;

            //Saving Sound Setting
            if (GameSettings.sound)
                tempSound = 1;
            else
                tempSound= 0;

            //Saving Animation Setting
            if (GameSettings.Animation)
                tempVisual = 1;
            else
                tempVisual = 0;



            using (IsolatedStorageFileStream stream = MyStore.CreateFile("DuetFiles\\Sound.save")) {
                if (stream != null) {
                    Byte[] sound = BitConverter.GetBytes(tempSound);

                    stream.Write(sound, 0, 4);

                }
            }

            using (IsolatedStorageFileStream stream = MyStore.CreateFile("DuetFiles\\Visual.save")) {
                if (stream != null) {
                    Byte[] visual = BitConverter.GetBytes(tempVisual);

                    stream.Write(visual, 0, 4);
                }
            }
        }

        /// <summary>
        /// Steps through the six backgrounds and wraps from 5 back to 0.
        /// </summary>
        public void ChangeBG() {
            if (SelectedBG < 5)
                SelectedBG++;
            else
                SelectedBG = 0;
        }

        /// <summary>
        /// Reports whether a background fade-out is still running in the InGame update.
        /// </summary>
        public bool isBGFadeout() {
            return bgfadeout;
        }

        public bool isBGFadein() {
            return bgfadein;
        }

        /// <summary>
        /// Starts raising BGFadeCounter toward 0 on the next InGame updates.
        /// </summary>
        public void BGFadeout() {
            bgfadeout = true;
        }

        /// <summary>
        /// Starts lowering BGFadeCounter toward -255 on the next InGame updates.
        /// </summary>
        public void BGFadein() {
            bgfadein = true;
        }

        #region clicks

        /// <summary>
        /// New Game hit area, 100x100 at the bottom right of the 480x800 screen.
        /// </summary>
        protected Rectangle NewGame() {
            Rectangle NewGame = new Rectangle(343, 655, 100, 100);

            return NewGame;
        }

        protected Rectangle Settings() {
            Rectangle NewGame = new Rectangle(45, 655, 100, 100);

            return NewGame;
        }
        /// <summary>
        /// At x 57, where the sound button sits after the 240-pixel settings slide (-183 + 240), at
        /// y 110.
        /// </summary>
        protected Rectangle SoundOnOff() {
            Rectangle NewGame = new Rectangle(57, 110, 100, 100);

            return NewGame;
        }
        /// <summary>
        /// Same column as the sound button, at y 340 where the animation button is drawn.
        /// </summary>
        protected Rectangle AnimationOnOff() {
            Rectangle NewGame = new Rectangle(57, 340, 100, 100);

            return NewGame;
        }
        /// <summary>
        /// Same column, at y 580 where the rate button is drawn.
        /// </summary>
        protected Rectangle RateApp() {
            Rectangle NewGame = new Rectangle(57, 580, 100, 100);

            return NewGame;
        }

        /// <summary>
        /// The left half of the screen, which the level panel leaves uncovered.
        /// </summary>
        protected Rectangle BackFromStagesMenu() {
            Rectangle NewGame = new Rectangle(0, 0, 240, 800);

            return NewGame;
        }
        /// <summary>
        /// The right half of the screen, which the settings panel leaves uncovered.
        /// </summary>
        protected Rectangle BackFromSettingsMenu() {
            Rectangle NewGame = new Rectangle(240, 0, 240, 800);

            return NewGame;
        }
        #endregion
    }

}
