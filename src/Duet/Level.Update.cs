/*
 * Runs the level component's per-frame behaviour as a state machine over currentLevelState, with
 * one case per LevelState. StartLevel rebuilds the block list and hands over to InLevel. InLevel
 * moves and collides sprites, watches the pause button, the Back button and the last block's
 * position, and moves currentLevel forward by reloading once that block has scrolled far enough.
 * LevelFailed runs in two phases: a hold counted until failedcollisionPause reaches 30, then a
 * reverse scroll that ends by reloading the level and returning to StartLevel. LevelPause slides
 * the Continue and Exit buttons into view and reacts to taps on them, while prvBackState, written
 * after every case, lets it tell a new Back press from a held one.
 */
#region Using Statement

using System;
using Microsoft.Xna.Framework;
using Microsoft.Xna.Framework.Graphics;
using Microsoft.Xna.Framework.Input;
using System.Linq;
using Microsoft.Xna.Framework.Input.Touch;
using Microsoft.Xna.Framework.GamerServices;

#endregion

namespace Duet
{
    public partial class Level : Microsoft.Xna.Framework.DrawableGameComponent
    {
        #region Update Function

        /// <summary>
        /// The XNA game loop calls this once per tick while the component is enabled. Exactly one
        /// case runs per call, chosen by currentLevelState at entry, so a state set inside a case
        /// takes effect on the next call. The one exception is currentLevel, which the InLevel
        /// progression checks reread after each advance within the same call.
        /// </summary>
        public override void Update(GameTime gameTime)
        {
            // Several cases leave for the start screen by hiding and disabling the levels
            // component on Game1 and setting its game state to Start. Once Enabled is false the
            // game stops calling this method, so nothing here changes until the component is
            // enabled again. Every cast of Game to Game1 requires the host game to be a Game1, or
            // it throws InvalidCastException.
            switch (currentLevelState)
            {
                #region StartLevel State

                case LevelState.StartLevel:
                    GamePadState ccurrentStatee = GamePad.GetState(PlayerIndex.One);
                    if (ccurrentStatee.Buttons.Back == ButtonState.Pressed)
                    {                        
                        PrvLevelState = currentLevelState;
                        currentLevelState = Level.LevelState.LevelPause;
                    }                    
                    // The level is rebuilt from scratch: old blocks are unloaded before the new
                    // ones load. The state then always becomes InLevel in this same call, so
                    // StartLevel never lasts longer than one frame.
                    unloadLevels();
                    loadLevels();
                    currentLevelState = Level.LevelState.InLevel;
                    break;

                #endregion
                #region InLevel State

                case LevelState.InLevel:
                    // Sprites move before Collision runs, so collisions are tested against this
                    // frame's positions rather than last frame's.
                    UpdateSprites(gameTime);
                    Collision();

                    #region Background Color

                    // alpha rises by one on every InLevel frame; the reverse phase of LevelFailed
                    // lowers it by 8 per frame.
                    alpha++;
                    // The background swap needs two things: a pending request in changeBG and
                    // Game1 no longer fading out. Clearing changeBG right after the swap makes
                    // ChangeBG and BGFadein run once per request instead of on every frame after
                    // the fade-out ends.
                    if (!((Game1)(Game)).isBGFadeout() && changeBG)
                    {
                        ((Game1)(Game)).ChangeBG();
                        ((Game1)(Game)).BGFadein();
                        changeBG = false;
                    }                    

                    #endregion

                    #region Pause Size
                    // Every active touch is tested against the pause button's rectangle from
                    // Pause(), with touch positions truncated to whole pixels first. A hit plays
                    // the tick when sound is on and switches to LevelPause. The loop does not stop
                    // at the first hit, so two touches inside the button in one frame play the
                    // tick twice. PrvLevelState is not written on this path, unlike the
                    // Back-button path further down.
                    touchCollection = TouchPanel.GetState();
                    foreach (TouchLocation tl in touchCollection)
                    {
                        Rectangle rect = Pause();
                        if (rect.Contains(new Point((int)tl.Position.X, (int)tl.Position.Y)))
                        {
                            if (GameSettings.sound)
                            {
                                Tick.Play();
                            }
                            currentLevelState = LevelState.LevelPause;
                        }
                    }
                    #endregion

                   

                    // A level ends when the last block in LevelBlocksList has moved further down
                    // than 800 plus that block's collision width. For example, a block 120 wide
                    // must pass Y = 920. On advance, currentLevel becomes the next number,
                    // BGChangeAnimation runs, the level variables are reset and the new level's
                    // blocks are loaded. The list must hold at least one block here, because with
                    // an empty list the index Count() - 1 is -1 and the lookup throws.
                    if (currentLevel.Equals(LevelNumber.Level01) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level02;
                        BGChangeAnimation();                        
                        resetLevelVariables();
                        loadLevels();                        
                    }

                    // These checks are separate if statements, not else-if. Right after an
                    // advance, the next check runs in the same call against the freshly loaded
                    // list, and it advances again only if that list's last block already meets the
                    // threshold.
                    if (currentLevel.Equals(LevelNumber.Level02) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level03;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level03) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level04;                        
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level04) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level05;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level05) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
						// At the end of Level05 a trial copy does not advance. Instead the
						// marketplace opens for player one, the levels component is hidden and
						// disabled, the game returns to Start and allowCheckingTryBuy is set.
						// currentLevel stays Level05, so the Level06 check below cannot fire in
						// this call, and the disabled component receives no further Update calls.
						if (GameSettings.isTrial)
                        {
                                //Level complete for trial ver
                                Guide.ShowMarketplace(PlayerIndex.One);
                                ((Game1)(Game)).levels.Visible = false;
                                ((Game1)(Game)).levels.Enabled = false;
                                ((Game1)(Game)).currentGameState = Game1.GameState.Start;
                                GameSettings.allowCheckingTryBuy = true;
                            
                        }
                        else
                        {
                            // A full copy moves on to Level06 through the same steps as every
                            // other level.
                            currentLevel = LevelNumber.Level06;
                            BGChangeAnimation();
                            resetLevelVariables();
                            loadLevels();
                        }
                    }

                    if (currentLevel.Equals(LevelNumber.Level06) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level07;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level07) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level08;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level08) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level09;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level09) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level10;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level10) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level11;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level11) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level12;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level12) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level13;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level13) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level14;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level14) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level15;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level15) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level16;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level16) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level17;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level17) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level18;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level18) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level19;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level19) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level20;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level20) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level21;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level21) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level22;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level22) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level23;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level23) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level24;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level24) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level25;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level25) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level26;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level26) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level27;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level27) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level28;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level28) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level29;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level29) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level30;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level30) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level31;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level31) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level32;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level32) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level33;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level33) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level34;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level34) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level35;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level35) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level36;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level36) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level37;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level37) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        800 + LevelBlocksList[LevelBlocksList.Count() - 1].collisionRectangle.Width)
                    {
                        currentLevel = LevelNumber.Level38;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    // From Level38 on, the threshold is a fixed Y of 1500 instead of 800 plus the
                    // block width. For a last block 120 wide, the earlier rule would end the level
                    // at 920, so these levels run until that block is 580 units further down.
                    if (currentLevel.Equals(LevelNumber.Level38) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        1500)
                    {
                        currentLevel = LevelNumber.Level39;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level39) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        1500)
                    {
                        currentLevel = LevelNumber.Level40;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level40) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        1500)
                    {
                        currentLevel = LevelNumber.Level41;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level41) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        1500)
                    {
                        currentLevel = LevelNumber.Level42;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level42) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        1500)
                    {
                        currentLevel = LevelNumber.Level43;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level43) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        1500)
                    {
                        currentLevel = LevelNumber.Level44;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level44) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        1500)
                    {
                        currentLevel = LevelNumber.Level45;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level45) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        1500)
                    {
                        currentLevel = LevelNumber.Level46;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level46) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        1500)
                    {
                        currentLevel = LevelNumber.Level47;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level47) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        1500)
                    {
                        currentLevel = LevelNumber.Level48;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level48) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        1500)
                    {
                        currentLevel = LevelNumber.Level49;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level49) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        1500)
                    {
                        currentLevel = LevelNumber.Level50;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    if (currentLevel.Equals(LevelNumber.Level50) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        1500)
                    {
                        currentLevel = LevelNumber.Level51;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }

                    // Level52 is the highest level set in this method. No check here moves past
                    // it, so a Level52 run stays in InLevel until some other state is entered.
                    if (currentLevel.Equals(LevelNumber.Level51) &&
                        LevelBlocksList[LevelBlocksList.Count() - 1].GetPosition.Y >
                        1500)
                    {
                        currentLevel = LevelNumber.Level52;
                        BGChangeAnimation();
                        resetLevelVariables();
                        loadLevels();
                    }
                    // Back during play pauses the level: it records the current state in
                    // PrvLevelState and plays the tick when sound is on. prvBackState is not
                    // consulted here, so a held Back press pauses on its first frame. The pause
                    // case then ignores that press until Back has been released.
                    GamePadState currentState = GamePad.GetState(PlayerIndex.One);
                    if (currentState.Buttons.Back == ButtonState.Pressed)
                    {         
                       PrvLevelState = currentLevelState;
                       if (GameSettings.sound)
                       {
                           Tick.Play();
                       } 
                       currentLevelState = Level.LevelState.LevelPause;
                    }
                    break;

                #endregion
                #region LevelFailed State

                case LevelState.LevelFailed:
                    // Back while failing leaves for the start screen, but there is no break, so
                    // the rest of this case still runs for the current frame.
                    GamePadState currentCState = GamePad.GetState(PlayerIndex.One);
                    if (currentCState.Buttons.Back == ButtonState.Pressed)
                    {                        
                        ((Game1)(Game)).levels.Visible = false;
                        ((Game1)(Game)).levels.Enabled = false;
                        ((Game1)(Game)).currentGameState = Game1.GameState.Start;
                    }

                    // Phase one of the failure sequence: failedcollisionPause counts frames, and
                    // every block's rotation is held at 0 on each of them. The test is for
                    // equality, so the switch to the reverse phase, and the load of the particle
                    // engine with "Inverse", happens on the one frame the counter equals 30.
                    if (!isReversing)
                    {
                        failedcollisionPause++;
                        foreach (AutomatedSprite _sprite in LevelBlocksList)
                        {
                            _sprite.rotationvalue = 0;
                        }
                        if (failedcollisionPause == 30)
                        {
                            isReversing = true;
                            loadParticleEngine("Inverse");
                        }
                    }
                    else
                    {
                        // Phase two: alpha falls by 8 per frame, so a value of 200 reaches 0 after
                        // 25 frames. The failure animation for the player steps forward, the
                        // active player explosion gets speed (0, -3), and every block gets speed
                        // (0, -50). Blocks flagged isrotating turn at -0.2.
                        alpha -= 8;
                        failedStatePlayerAnimation();

                        //update player explosion
                        if (redExplo)
                        {
                            // Only the explosion chosen by redExplo gets the upward speed; the
                            // other keeps whatever speed it already had.
                            PlayerRedExplosion.setSpeed(0, -3);
                        }
                        else
                        {
                            PlayerBlueExplosion.setSpeed(0, -3);
                        }

                        foreach (AutomatedSprite _sprite in LevelBlocksList)
                        {
                            _sprite.setSpeed(0, -50);
                            if (_sprite.isrotating)
                            {
                                _sprite.rotationvalue = -0.2f;
                            }
                        }

                        // The reverse phase ends only when the first block has risen above
                        // LevelBlocksStartingPosition and animationCompleted is set. Until both
                        // hold, the blocks keep their upward speed. On exit isReversing is cleared
                        // and the blocks are reloaded. StartLevel then unloads and loads once more
                        // on the next call before play resumes.
                        if (LevelBlocksList[0].GetPosition.Y < LevelBlocksStartingPosition && animationCompleted)
                        {
                            isReversing = false;
                            unloadLevels();
                            loadLevels();
                            currentLevelState = LevelState.StartLevel;

                        }
                    }
                    // Either explosion showing frame (9, 5) marks the explosion as finished. While
                    // ExplosionCompleated stays set, neither explosion sprite's Update is called
                    // again.
                    if (PlayerRedExplosion.getCurrentFrame() == new Point(9, 5) || PlayerBlueExplosion.getCurrentFrame() == new Point(9, 5))
                    {
                        ExplosionCompleated = true;
                    }
                    if (!ExplosionCompleated)
                    {
                        // redExplo and blueExplo are tested separately rather than as if/else, so
                        // when both are set both explosions advance on the same frame.
                        if (redExplo)
                        {
                            PlayerRedExplosion.Update(gameTime, Game.Window.ClientBounds);
                        }
                        if (blueExplo)
                        {
                            PlayerBlueExplosion.Update(gameTime, Game.Window.ClientBounds);
                        }
                    }
                    // UpdateSprites runs last in this case, after both phases have set this
                    // frame's speeds and rotations, and it runs whether or not the explosion has
                    // finished.
                    UpdateSprites(gameTime);                    
                    break;

                #endregion
                #region LevelCompleted State

                // A completed level reacts only to Back, which returns to the start screen; no
                // code in this method moves out of LevelCompleted any other way.
                case LevelState.LevelCompleted:
                    GamePadState current = GamePad.GetState(PlayerIndex.One);
                    if (current.Buttons.Back == ButtonState.Pressed)
                    {                        
                        ((Game1)(Game)).levels.Visible = false;
                        ((Game1)(Game)).levels.Enabled = false;
                        ((Game1)(Game)).currentGameState = Game1.GameState.Start;
                    }
                    break;
                #endregion
                #region LevelPause State
                case LevelState.LevelPause:

                    GamePadState ccurrentState = GamePad.GetState(PlayerIndex.One);
                    // The press that paused the level is still held for a few frames; only a new
                    // press leaves it.
                    if (ccurrentState.Buttons.Back == ButtonState.Pressed && prvBackState == ButtonState.Released)
                    {
                        ((Game1)(Game)).levels.Visible = false;
                        ((Game1)(Game)).levels.Enabled = false;
                        ((Game1)(Game)).currentGameState = Game1.GameState.Start;
                    }
                    // The Continue and Exit buttons each slide up 10 units per frame while they
                    // sit below Y = 650. Starting from 900, where a Continue tap parks them, each
                    // takes 25 frames: 900 - 25 × 10 = 650, and since 650 is not greater than 650
                    // the button stops exactly there. A button that starts at a Y that is not 650
                    // plus a multiple of 10 overshoots by less than 10.
                    if (ContinueBtn.GetPosition.Y > 650)
                    {
                        ContinueBtn.setPosition(ContinueBtn.GetPosition.X, ContinueBtn.GetPosition.Y - 10f);
                    }
                    if (ExitBtn.GetPosition.Y > 650)
                    {
                        ExitBtn.setPosition(ExitBtn.GetPosition.X, ExitBtn.GetPosition.Y - 10f);
                    }
                    #region continue Size
                    // Each touch is checked against both buttons, Continue first. Continue moves
                    // both buttons back to Y = 900 so the next pause slides them in again, sets
                    // InLevel rather than restoring PrvLevelState, and plays the tick. Exit hides
                    // and disables the levels component, sets the Start state and plays the tick.
                    touchCollection = TouchPanel.GetState();
                    foreach (TouchLocation tl in touchCollection)
                    {
                        Rectangle rect = Continue();
                        if (rect.Contains(new Point((int)tl.Position.X, (int)tl.Position.Y)))
                        {
                            ContinueBtn.setPosition(ContinueBtn.GetPosition.X, 900f);
                            ExitBtn.setPosition(ExitBtn.GetPosition.X, 900f);
                            currentLevelState = LevelState.InLevel;
                            if (GameSettings.sound)
                            {
                                Tick.Play();
                            }
                        }
                        if (Exit().Contains(new Point((int)tl.Position.X, (int)tl.Position.Y)))
                        {
                            ((Game1)(Game)).levels.Visible = false;
                            ((Game1)(Game)).levels.Enabled = false;
                            ((Game1)(Game)).currentGameState = Game1.GameState.Start;
                            if (GameSettings.sound)
                            {
                                Tick.Play();
                            }
                        }
                    }
                    #endregion
                    break;
                    #endregion
            }

            // Back is sampled again after whichever case ran and kept for the next call, where the
            // pause case compares against it. Because the value is stored after the switch, a Back
            // press that pauses from InLevel is already recorded as Pressed when LevelPause first
            // runs, so the same press cannot also exit.
            prvBackState = GamePad.GetState(PlayerIndex.One).Buttons.Back;
            // The base update runs after all of this frame's state changes.
            base.Update(gameTime);
        }

        #endregion
    }
}
